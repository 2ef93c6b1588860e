' Builds and renders a page telling the user they lack permission to view a password record, with
' a drop-down for requesting view or modify access. The constructor records the page path and, for
' the first instance only, the file dependency list. FrameworkInitialize then calls
' __BuildControlTree, which asks a build function for each top-level element; each parent function
' calls its children's build functions and attaches the results in document order through
' IParserAccessor. The record title and list name are written at render time by a delegate that
' HTML-encodes two session values. Most build functions also pass their control to an optional
' tracing helper found by reflection, and those calls do nothing when the helper type cannot be
' loaded.
Namespace ASP

<System.Runtime.CompilerServices.CompilerGlobalScope()>
Partial Public Class error_insufficientpermissions4_aspx
    Inherits Global.error_insufficientpermissions4

    ''' <summary>
    ''' Shared across all instances; set to True by the first constructor so the dependency list
    ''' below is built only once.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' Holds the wrapped dependency list built in the constructor, then handed to
    ''' AddWrappedFileDependencies in FrameworkInitialize for every instance.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' These three shared fields are filled once, when the class is first initialised, by looking
    ''' up a named method on the tracing helper type. Each stays Nothing if that type cannot be
    ''' loaded or has no method with that name, and the wrapper subs below test for Nothing before
    ''' invoking.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    Private Shared __PageInspector_BeginRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")

    Private Shared __PageInspector_EndRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

    ''' <summary>
    ''' Sets the app-relative path and, on the first construction only, the shared file
    ''' dependencies, then sets the request timeout for this instance.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/error/insufficientpermissions4.aspx"
        ' Later instances skip this block and reuse the shared dependency list.
        If Not error_insufficientpermissions4_aspx.__initialized Then
            ' In VB the bound is the upper index, so this array holds two entries, indexes 0 and
            ' 1: the markup file and its code file.
            Dim dependencies(1) As String
            dependencies(0) = "~/error/insufficientpermissions4.aspx"
            dependencies(1) = "~/error/insufficientpermissions4.aspx.vb"
            error_insufficientpermissions4_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            error_insufficientpermissions4_aspx.__initialized = True
        End If
        ' Server.ScriptTimeout is measured in seconds.
        Me.Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False means handlers such as Page_Load are not attached by their names; a page
    ''' event runs only if a handler is attached to it explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Produces the doctype and opening html tag as static text, the first child added to the page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        ' The array holds the control, Nothing, two integers and a flag. The wrapper passes it
        ' unchanged to the helper method, so its length must match that method's parameters or
        ' Invoke throws.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 227, 68, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Resolves a static method on the tracing helper type by name, or returns Nothing when the
    ''' type is not available.
    ''' </summary>
    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
        ' With throwOnError set to False, GetType returns Nothing instead of throwing when the
        ' assembly cannot be loaded, so the page still works without the tracing component. The
        ' False for ignoreCase requires an exact match of the type name.
        Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            Return helperType.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        ' The null check turns every tracing call into a no-op when the helper was not found at
        ' class initialisation.
        If error_insufficientpermissions4_aspx.__PageInspector_SetTraceDataMethod IsNot Nothing Then
            ' Nothing is the target because the helper methods are static; each element of
            ' parameters becomes one argument.
            error_insufficientpermissions4_aspx.__PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
        ' Called with a five-element array: the writer, the page's virtual path, two integers and
        ' a flag.
        If error_insufficientpermissions4_aspx.__PageInspector_BeginRenderTracingMethod IsNot Nothing Then
            error_insufficientpermissions4_aspx.__PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
        ' Called with a one-element array holding only the writer, closing the span opened by the
        ' matching Begin call.
        If error_insufficientpermissions4_aspx.__PageInspector_EndRenderTracingMethod IsNot Nothing Then
            error_insufficientpermissions4_aspx.__PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    ''' <summary>
    ''' Builds the stylesheet link placed first inside the head.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As System.Web.UI.HtmlControls.HtmlLink
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlLink = New System.Web.UI.HtmlControls.HtmlLink()
        ' The leading ~ makes HtmlLink resolve the path against the application root when it
        ' renders, so the link still works if the application is hosted under a virtual directory.
        __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        ' HtmlLink has no typed rel or type properties, so both are set as raw attributes that are
        ' written out as given.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 331, 81, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As System.Web.UI.HtmlControls.HtmlTitle
        ' The title element is created empty here and has no children added.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlTitle = New System.Web.UI.HtmlControls.HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 418, 15, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the named Literal placed in the head after the title; it starts with no text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As System.Web.UI.WebControls.Literal
        Dim __ctrl As System.Web.UI.WebControls.Literal = New System.Web.UI.WebControls.Literal()
        ' Storing the control in litHead lets other page code reach it through that member and set
        ' its text before rendering.
        Me.litHead = __ctrl
        __ctrl.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 435, 43, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Emits the client script inside the head's code block.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As System.Web.UI.LiteralControl
        ' The browser calls pageLoad after the page loads and after each Ajax update, and here it
        ' hides the loading panel in the top window's shell_frame. openRequestScreen opens the
        ' request-access popup through top.openMyRadWindow, passing 615 and 555. Both functions
        ' rely on objects defined in the top window.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
            "<script type=""text/javascript"">" & vbCrLf &
            "    function pageLoad() {" & vbCrLf &
            "        //Hide the loading panel" & vbCrLf &
            "        window.top.shell_frame.HideLoadingPanel();" & vbCrLf &
            "    }" & vbCrLf &
            "        " & vbCrLf &
            "    function openRequestScreen() {" & vbCrLf &
            "        var strURL = '/passwords/shared/requestaccesspopup.aspx';" & vbCrLf &
            "        top.openMyRadWindow(strURL, 615, 555);" & vbCrLf &
            "    }" & vbCrLf &
            "</script>" & vbCrLf &
            " ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 536, 335, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Wraps the script literal in a RadCodeBlock that is placed last in the head.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock1 = __ctrl
        __ctrl.ID = "RadCodeBlock1"
        ' The script literal is built first and then added as the code block's only child.
        Dim script As System.Web.UI.LiteralControl = Me.__BuildControl__control5()
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(script)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 480, 414, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the head element, giving it four children in this order: stylesheet link, title,
    ''' litHead and the script code block.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As System.Web.UI.HtmlControls.HtmlHead
        ' The string argument is the tag name the control renders.
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlHead = New System.Web.UI.HtmlControls.HtmlHead("head")
        Me.Head1 = __ctrl
        __ctrl.ID = "Head1"
        Dim link As System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control3()
        Dim title As System.Web.UI.HtmlControls.HtmlTitle
        Dim headLiteral As System.Web.UI.WebControls.Literal
        Dim codeBlock As Telerik.Web.UI.RadCodeBlock
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        ' The order of these AddParsedSubObject calls is the order the children render, so moving
        ' one moves it in the output.
        parser.AddParsedSubObject(link)
        title = Me.__BuildControl__control4()
        parser.AddParsedSubObject(title)
        headLiteral = Me.__BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        codeBlock = Me.__BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(codeBlock)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 295, 608, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the head's surrounding text and opens the body tag; the body is closed only by the
    ''' final literal before &lt;/html&gt;.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 903, 14, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 949, 6, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' The script manager is the second child of the form, before the Ajax panel that uses it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
        Dim __ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
        Me.RadScriptManager1 = __ctrl
        __ctrl.ID = "RadScriptManager1"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 955, 92, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As System.Web.UI.LiteralControl
        ' Opens the outerPageContainer div. Its closing tag is in the literal built by
        ' __BuildControl__control22, so any edit here must keep that pairing.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(" " & vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1047, 73, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As System.Web.UI.LiteralControl
        ' Opens the innerPageContainer, paddingContainer and title divs. The title div is closed
        ' in __BuildControl__control10, and the other two in __BuildControl__control21.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
            "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
            "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
            "         <div class=""title"">")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1220, 189, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the error icon shown at the start of the title line.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
        Dim __ctrl As System.Web.UI.WebControls.Image = New System.Web.UI.WebControls.Image()
        Me.Image2 = __ctrl
        ' The theme skin is applied before any property is set, so the explicit values below
        ' override any skin value for the same property.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Image2"
        ' As with the stylesheet, the ~ path is resolved against the application root when the
        ' image renders.
        __ctrl.ImageUrl = "~/images/black-error-16.png"
        __ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1409, 101, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As System.Web.UI.LiteralControl
        ' Finishes the title text and closes the title div, then opens a table and its first cell.
        ' The table, row and cell are closed in __BuildControl__control21.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl("&nbsp;Insufficient Privileges</div> " & vbCrLf &
            "    <div class=""line"" style=""width: 200px;""></div>  " & vbCrLf &
            "        <br />" & vbCrLf &
            "        <table border=""0"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf &
            "      <tr>" & vbCrLf &
            "        <td>" & vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1510, 206, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the code block that holds the permission message. It has no child controls; its
    ''' output comes from the render delegate set below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock2() As Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock2 = __ctrl
        __ctrl.ID = "RadCodeBlock2"
        ' With a render delegate set, the control calls __RenderRadCodeBlock2 instead of rendering
        ' children, so the session values are read at render time rather than while the tree is
        ' built.
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock2))
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1716, 319, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Writes the message in five pieces: fixed text, the HTML-encoded RA_Title session value, "
    ''' (", the HTML-encoded PasswordList session value, and closing text. Each write sits between a
    ''' Begin and an End tracing call.
    ''' </summary>
    Private Sub __RenderRadCodeBlock2(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/insufficientpermissions4.aspx", 1772, 101, True})
        __w.Write(vbCrLf & "            It appears you do not have the correct permissions to view the Password record <strong>")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/insufficientpermissions4.aspx", 1873, 48, False})
        ' Encoding keeps stored text from being read as markup. For example, a title of A&B<i> is
        ' written as A&amp;B&lt;i&gt;.
        __w.Write(System.Web.HttpUtility.HtmlEncode(Me.Session("RA_Title")))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/insufficientpermissions4.aspx", 1921, 2, True})
        __w.Write(" (")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/insufficientpermissions4.aspx", 1923, 52, False})
        ' Encoded the same way as the title, inside the parentheses and the strong element.
        __w.Write(System.Web.HttpUtility.HtmlEncode(Me.Session("PasswordList")))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/insufficientpermissions4.aspx", 1975, 37, True})
        ' Closes the strong element opened in the first write, then adds two line breaks.
        __w.Write(")</strong>.<br /><br />" & vbCrLf & "            ")
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2035, 14, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Lead-in text placed before the access-level drop-down, inside RequestListAccessDiv1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
            "                If you would like to request access to this Password, please choose your preferred access level: " & vbCrLf &
            "                ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2096, 133, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Placeholder item shown in italics. It has no Value set, unlike the two request items.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem = New Telerik.Web.UI.RadComboBoxItem()
        ' As with the image, the skin is applied first so that the item's own properties take
        ' precedence.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Select Preferred Access..."
        __ctrl.Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2410, 80, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds a separator with empty text, styled by the BaseColor class and an inline 10px height
    ''' marked !important so it wins over other height rules.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem = New Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = ""
        __ctrl.IsSeparator = True
        __ctrl.CssClass = "BaseColor"
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "height: 10px !important;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2508, 108, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the item whose Value, ViewAccess, identifies a view-access request on postback; its
    ''' text is only a display label.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem = New Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Request 'View' Access"
        ' The code checks Value rather than Text, so the two can change independently.
        __ctrl.Value = "ViewAccess"
        __ctrl.ImageUrl = "/images/black-request-access-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2634, 122, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the item whose Value, ModifyAccess, identifies a modify-access request; it uses the
    ''' same icon as the view item.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem = New Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Request 'Modify' Access"
        __ctrl.Value = "ModifyAccess"
        __ctrl.ImageUrl = "/images/black-request-access-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2774, 126, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the combo box's item collection in display order: placeholder, separator, view
    ''' request, modify request.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.RadComboBoxItemCollection)
        ' Adding the placeholder first places it above the request items in the list.
        Dim placeholderItem As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control14()
        __ctrl.Add(placeholderItem)
        Dim separatorItem As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control15()
        __ctrl.Add(separatorItem)
        Dim viewItem As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control16()
        __ctrl.Add(viewItem)
        Dim modifyItem As Telerik.Web.UI.RadComboBoxItem = Me.__BuildControl__control17()
        __ctrl.Add(modifyItem)
    End Sub

    ''' <summary>
    ''' Builds the access-request drop-down, stored in MainNavActions, and fills its items.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlMainNavActions() As Telerik.Web.UI.RadComboBox
        Dim __ctrl As Telerik.Web.UI.RadComboBox = New Telerik.Web.UI.RadComboBox()
        Me.MainNavActions = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MainNavActions"
        ' The Metro skin sets the combo box's appearance; the width is fixed at 220 pixels.
        __ctrl.Skin = "Metro"
        __ctrl.Width = New System.Web.UI.WebControls.Unit(220.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' Choosing an item posts back immediately. Because the combo box is inside MainPanel, a
        ' RadAjaxPanel, that postback is sent as an Ajax request.
        __ctrl.AutoPostBack = True
        __ctrl.EnableScreenBoundaryDetection = True
        ' The items are added directly to the combo box's Items collection, not through
        ' IParserAccessor.
        Me.__BuildControl__control13(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2229, 737, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(" " & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2966, 15, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the server-side div that holds the request prompt, so page code can reach it through
    ''' RequestListAccessDiv1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRequestListAccessDiv1() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.RequestListAccessDiv1 = __ctrl
        __ctrl.ID = "RequestListAccessDiv1"
        Dim introText As System.Web.UI.LiteralControl = Me.__BuildControl__control12()
        Dim actions As Telerik.Web.UI.RadComboBox
        Dim trailingText As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        ' Children render in this order: lead-in text, the drop-down, trailing whitespace.
        parser.AddParsedSubObject(introText)
        actions = Me.__BuildControlMainNavActions()
        parser.AddParsedSubObject(actions)
        trailingText = Me.__BuildControl__control18()
        parser.AddParsedSubObject(trailingText)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2049, 938, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As System.Web.UI.LiteralControl
        ' Adds two line breaks between the request div and the contact div.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "            <br /><br />" & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2987, 42, True})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As System.Web.UI.LiteralControl
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
            "                If you believe should already have access to this Password List, please contact one of your Security Administrators of Passwordstate to investigate." & vbCrLf &
            "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3076, 180, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the second server-side div, whose only child is the advice to contact an
    ''' administrator. It is reachable through RequestListAccessDiv2, separately from the request
    ''' div.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRequestListAccessDiv2() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.RequestListAccessDiv2 = __ctrl
        __ctrl.ID = "RequestListAccessDiv2"
        Dim contactText As System.Web.UI.LiteralControl = Me.__BuildControl__control20()
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(contactText)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3029, 233, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As System.Web.UI.LiteralControl
        ' Closes the cell, adds two spacer rows, closes the table, and then closes the
        ' paddingContainer and innerPageContainer divs opened in __BuildControl__control9.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf &
            "        </td>" & vbCrLf &
            "      </tr>" & vbCrLf &
            "      <tr>" & vbCrLf &
            "        <td>&nbsp;</td>" & vbCrLf &
            "      </tr>" & vbCrLf &
            "      <tr>" & vbCrLf &
            "        <td>&nbsp;</td>" & vbCrLf &
            "      </tr>" & vbCrLf &
            "    </table>" & vbCrLf &
            "       </div>" & vbCrLf &
            "            </div>" & vbCrLf &
            "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3262, 183, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Ajax panel that holds all visible content, adding nine children in order: header
    ''' markup, icon, title, message block, spacer, request div, line breaks, contact div and
    ''' closing markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
        Dim __ctrl As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
        Me.MainPanel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MainPanel"
        Dim headerText As System.Web.UI.LiteralControl
        Dim errorImage As System.Web.UI.WebControls.Image
        Dim titleText As System.Web.UI.LiteralControl
        Dim messageBlock As Telerik.Web.UI.RadCodeBlock
        Dim spacerText As System.Web.UI.LiteralControl
        Dim requestDiv As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim breakText As System.Web.UI.LiteralControl
        Dim contactDiv As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim footerText As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor
        ' The panel fills its container at 100 percent width and height and is styled by the
        ' mainPanel class.
        __ctrl.Width = New System.Web.UI.WebControls.Unit(100.0R, System.Web.UI.WebControls.UnitType.Percentage)
        __ctrl.Height = New System.Web.UI.WebControls.Unit(100.0R, System.Web.UI.WebControls.UnitType.Percentage)
        __ctrl.CssClass = "mainPanel"
        headerText = Me.__BuildControl__control9()
        parser = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(headerText)
        errorImage = Me.__BuildControlImage2()
        parser.AddParsedSubObject(errorImage)
        titleText = Me.__BuildControl__control10()
        parser.AddParsedSubObject(titleText)
        messageBlock = Me.__BuildControlRadCodeBlock2()
        parser.AddParsedSubObject(messageBlock)
        spacerText = Me.__BuildControl__control11()
        parser.AddParsedSubObject(spacerText)
        requestDiv = Me.__BuildControlRequestListAccessDiv1()
        parser.AddParsedSubObject(requestDiv)
        breakText = Me.__BuildControl__control19()
        parser.AddParsedSubObject(breakText)
        contactDiv = Me.__BuildControlRequestListAccessDiv2()
        parser.AddParsedSubObject(contactDiv)
        footerText = Me.__BuildControl__control21()
        parser.AddParsedSubObject(footerText)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 1120, 2348, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As System.Web.UI.LiteralControl
        ' Closes the outerPageContainer div opened in __BuildControl__control8.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3468, 18, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the server form, whose children are leading whitespace, the script manager, the
    ''' container markup, the Ajax panel and the closing markup, added in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlForm = New System.Web.UI.HtmlControls.HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim leadingText As System.Web.UI.LiteralControl = Me.__BuildControl__control7()
        Dim scriptManager As Telerik.Web.UI.RadScriptManager
        Dim containerText As System.Web.UI.LiteralControl
        Dim panel As Telerik.Web.UI.RadAjaxPanel
        Dim closingText As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(leadingText)
        ' The script manager is added ahead of MainPanel, which needs it to send Ajax requests.
        scriptManager = Me.__BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        containerText = Me.__BuildControl__control8()
        parser.AddParsedSubObject(containerText)
        panel = Me.__BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        closingText = Me.__BuildControl__control22()
        parser.AddParsedSubObject(closingText)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 917, 2576, False})
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As System.Web.UI.LiteralControl
        ' Closes the body and html tags; this is the last child of the page.
        Dim __ctrl As System.Web.UI.LiteralControl = New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 3493, 20, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the whole page tree: doctype text, head, body opening text, form and closing text,
    ''' added to the page in this order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As error_insufficientpermissions4_aspx)
        ' View state for this page is always encrypted, whatever the controls request.
        __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
        ' The culture is set before any child is built, so controls are created under the
        ' request's culture.
        Me.InitializeCulture()
        Dim docTypeText As System.Web.UI.LiteralControl = Me.__BuildControl__control2()
        Dim head As System.Web.UI.HtmlControls.HtmlHead
        Dim bodyText As System.Web.UI.LiteralControl
        Dim form As System.Web.UI.HtmlControls.HtmlForm
        Dim endText As System.Web.UI.LiteralControl
        Dim parser As System.Web.UI.IParserAccessor = CType(__ctrl, System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(docTypeText)
        head = Me.__BuildControlHead1()
        parser.AddParsedSubObject(head)
        bodyText = Me.__BuildControl__control6()
        parser.AddParsedSubObject(bodyText)
        form = Me.__BuildControlform1()
        parser.AddParsedSubObject(form)
        endText = Me.__BuildControl__control23()
        parser.AddParsedSubObject(endText)
    End Sub

    ''' <summary>
    ''' Runs the base setup first, then builds the control tree, registers the file dependencies and
    ''' turns on request validation.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' The tree must exist before the page lifecycle continues, because later stages work on
        ' these child controls.
        Me.__BuildControlTree(Me)
        ' Registers the markup and code files, so a change to either marks this page for
        ' rebuilding.
        Me.AddWrappedFileDependencies(error_insufficientpermissions4_aspx.__fileDependencies)
        ' Form, query string and cookie values are validated when they are first read, including
        ' the combo box's postback value.
        Me.Request.ValidateInput()
    End Sub

    ''' <summary>
    ''' Returns a constant that identifies this page type, for example when the framework checks
    ''' that posted view state belongs to this page.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1158174092
    End Function

    ''' <summary>
    ''' Passes the request straight to the base page without adding any work.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
