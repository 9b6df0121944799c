Namespace ASP
    ''' <summary>
    ''' Page class that builds the email error popup: a heading, the HTML-encoded session error
    ''' code, and a close link shown only inside a RadWindow.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class error_emailerror_aspx
        Inherits Global.error_emailerror
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared by all instances. The string resource and the file dependency list are loaded
        ''' once, on the first construction, then reused.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Shared holder for the page's static markup resource. The constructor reads it once,
        ''' FrameworkInitialize passes it to SetStringResourcePointer on every request, and
        ''' __RenderRadCodeBlock1 later writes its first 795 bytes.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped form of the two dependency paths built in the constructor. FrameworkInitialize
        ''' attaches this one shared object to each new page instance.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Shared initializers run once for the type, before the first constructor, so each helper
        ''' lookup happens once. A field stays Nothing when the helper type or method is not found.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' Set on every instance, before FrameworkInitialize builds any control.
            Me.AppRelativeVirtualPath = "~/error/emailerror.aspx"
            ' Only a construction that finds __initialized False enters this block. Later
            ' instances reuse both shared fields as they stand.
            If Not error_emailerror_aspx.__initialized Then
                ' ReadStringResource returns the page's embedded markup resource.
                ' SetStringResourcePointer and WriteUTF8ResourceString use it later.
                error_emailerror_aspx.__stringResource = Me.ReadStringResource()
                ' An upper bound of 1 gives two slots: the markup file and its code file.
                Dim dependencies(1) As String
                dependencies(0) = "~/error/emailerror.aspx"
                dependencies(1) = "~/error/emailerror.aspx.vb"
                ' Wraps the two app-relative paths into the form that AddWrappedFileDependencies
                ' expects, so the conversion happens once rather than per request.
                error_emailerror_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is set last, only after both shared fields have been filled.
                error_emailerror_aspx.__initialized = True
            End If
            ' Runs on every construction, not only the first. ScriptTimeout is in seconds.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' False means handlers such as Page_Load are not bound by name. They would have to be
        ''' attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
            ' This is the page's first child, so its two leading line breaks and the opening html
            ' tag start the rendered output. The matching close is in control16.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' Every builder reports its control to the trace helper in this way. The integers and
            ' the flag are passed through unchanged, and the call does nothing when SetTraceData
            ' was not found.
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 199, 49, True})
            Return literal
        End Function

        ''' <summary>
        ''' Looks up a tracing helper by name. GetType is called with throwOnError False, so when
        ''' that assembly is absent this returns Nothing and every trace call below does nothing.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            ' Both Boolean arguments are False. A missing assembly or type yields Nothing instead
            ' of an exception, and the name must match case exactly.
            Dim helperType As System.Type = System.Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' GetMethod looks only for a public method with this exact name. When none exists
                ' it returns Nothing, and the matching wrapper below then skips its call.
                Return helperType.GetMethod(helperName)
            End If
            ' Reached when the helper type is absent. The shared field keeps this Nothing for the
            ' rest of the application domain, because the lookup is not retried.
            Return Nothing
        End Function

        ''' <summary>
        ''' Each trace wrapper does nothing when its MethodInfo is Nothing.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            ' Checked on every call because the shared field may be Nothing. Invoke with a Nothing
            ' target calls a Shared method, and the array must match that method's parameters in
            ' count and type.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Used only in __RenderRadCodeBlock1, around each of its three writes. The Begin array
        ''' carries the writer, a path, two integers and a flag.
        ''' </summary>
        Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Always called with the same writer as the preceding BeginRenderTracing, so each begin
        ''' and end pair stays matched around one write.
        ''' </summary>
        Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As System.Web.UI.HtmlControls.HtmlLink
            ' Href keeps the ~ prefix, and HtmlLink resolves it against the application root when
            ' it renders.
            Dim link As New System.Web.UI.HtmlControls.HtmlLink()
            link.Href = "~/App_Themes/stylesheet-8000.css"
            ' HtmlLink has no typed properties for rel and type, so they are set through
            ' IAttributeAccessor and rendered as plain attributes.
            CType(link, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 284, 81, False})
            Return link
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As System.Web.UI.LiteralControl
            ' jQuery must be in the head before the inline script from control7, which calls
            ' $(document).ready.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf & " ")
            ' The trailing space after the line break is part of the literal and appears in the
            ' output before the title.
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 365, 84, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As System.Web.UI.LiteralControl
            ' Static text of the page title. It becomes the only child of the HtmlTitle built in
            ' control5.
            Dim literal As New System.Web.UI.LiteralControl("Passwordstate")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 456, 13, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As System.Web.UI.HtmlControls.HtmlTitle
            ' The title's text comes from a child control rather than from its Text property.
            Dim title As New System.Web.UI.HtmlControls.HtmlTitle()
            Dim titleText As System.Web.UI.LiteralControl = Me.__BuildControl__control6()
            Dim parser As System.Web.UI.IParserAccessor = title
            ' AddParsedSubObject makes the literal a child of the title, so its text renders
            ' between the title tags.
            parser.AddParsedSubObject(titleText)
            ' The title is traced after its child is attached, the same order the head, panel and
            ' form builders use.
            Me.__PageInspector_SetTraceData(New Object() {title, Nothing, 449, 28, False})
            Return title
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As System.Web.UI.WebControls.Literal
            ' No Text is set here, so unless Text is assigned through the litHead field, this
            ' control renders nothing. Any text it gets appears in the head between the title and
            ' the inline style.
            Dim literal As New System.Web.UI.WebControls.Literal()
            ' The field is assigned before the ID is set, so the base-class field and the control
            ' in the tree are the same object.
            Me.litHead = literal
            literal.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 479, 43, False})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As System.Web.UI.LiteralControl
            ' The script expects to run inside a frame whose top window exposes
            ' shell_frame.HideLoadingPanel. The footer with the close link stays hidden (display:
            ' none) unless GetRadWindow finds a window.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf &
                "    <style type=""text/css"">" & vbCrLf &
                "    html, body, form" & vbCrLf &
                "    {" & vbCrLf &
                "        height: 100%;" & vbCrLf &
                "        margin: 0;" & vbCrLf &
                "        padding: 0;" & vbCrLf &
                "        overflow: auto;" & vbCrLf &
                "    }" & vbCrLf &
                "    " & vbCrLf &
                "</style>" & vbCrLf &
                "<script type=""text/javascript"">" & vbCrLf &
                "    $(document).ready(function () {" & vbCrLf &
                "        //If the window.top.shell_frame.HideLoadingPanel() exists, then we need to display the popupFooter so users can close the popup window" & vbCrLf &
                "        " & vbCrLf &
                "        //Hide the loading panel" & vbCrLf &
                "        window.top.shell_frame.HideLoadingPanel();" & vbCrLf &
                vbCrLf &
                "        var wnd = GetRadWindow();" & vbCrLf &
                "        if (wnd) {" & vbCrLf &
                "            $(""#popupFooter"").show();" & vbCrLf &
                "        }" & vbCrLf &
                "    });" & vbCrLf &
                vbCrLf &
                "    " & vbCrLf &
                "    function GetRadWindow() {" & vbCrLf &
                "        var oWindow = null;" & vbCrLf &
                "        if (window.radWindow) oWindow = window.radWindow; //Will work in Moz in all cases, including clasic dialog  " & vbCrLf &
                "        else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow; //IE (and Moz as well)  " & vbCrLf &
                vbCrLf &
                "        return oWindow;" & vbCrLf &
                "    }" & vbCrLf &
                vbCrLf &
                "    function Close_Window() {" & vbCrLf &
                "        GetRadWindow().close();" & vbCrLf &
                "    }" & vbCrLf &
                "</script>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 522, 1017, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As System.Web.UI.HtmlControls.HtmlHead
            ' Child order here is the order in the rendered head: stylesheet, jQuery, title,
            ' litHead, then the inline style and script.
            Dim head As New System.Web.UI.HtmlControls.HtmlHead("head")
            ' The Head1 field refers to this same HtmlHead object, which is added to the page in
            ' __BuildControlTree.
            Me.Head1 = head
            head.ID = "Head1"
            ' The stylesheet link is built first because it is the head's first child.
            Dim link As System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control3()
            Dim scriptLiteral As System.Web.UI.LiteralControl
            Dim title As System.Web.UI.HtmlControls.HtmlTitle
            Dim headLiteral As System.Web.UI.WebControls.Literal
            Dim styleLiteral As System.Web.UI.LiteralControl
            ' Each builder is called just before its result is appended. AddParsedSubObject keeps
            ' call order, and that order becomes the render order.
            Dim parser As System.Web.UI.IParserAccessor = head
            parser.AddParsedSubObject(link)
            scriptLiteral = Me.__BuildControl__control4()
            parser.AddParsedSubObject(scriptLiteral)
            title = Me.__BuildControl__control5()
            parser.AddParsedSubObject(title)
            headLiteral = Me.__BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            styleLiteral = Me.__BuildControl__control7()
            parser.AddParsedSubObject(styleLiteral)
            ' The head is traced only after all five of its children are in place.
            Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 248, 1298, False})
            Return head
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As System.Web.UI.LiteralControl
            ' Opens body. It is closed by control16 after the form, so it must stay between the
            ' head and form1.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1546, 14, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As System.Web.UI.LiteralControl
            ' Only whitespace. It is the form's first child, ahead of the script manager.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1592, 6, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            ' Added to the form ahead of MainPanel. The RadAjaxPanel relies on a script manager
            ' that is already on the page when the panel initializes.
            Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = scriptManager
            ' The ID matches the RadScriptManager1 field, and both refer to this instance.
            scriptManager.ID = "RadScriptManager1"
            ' Async postbacks may run up to 3600 seconds (one hour) before timing out.
            scriptManager.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 1598, 119, False})
            Return scriptManager
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As System.Web.UI.LiteralControl
            ' Opens outerPageContainer, which control14 closes after MainPanel.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1717, 68, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As System.Web.UI.LiteralControl
            ' Opens three divs. The title div is closed in control12 and the other two in
            ' control13.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf &
                "    <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "        <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "         <div class=""title"">")
            ' The three divs opened here stay open until control12 and control13 close them inside
            ' MainPanel.
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 1885, 181, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
            Dim image As New System.Web.UI.WebControls.Image()
            Me.Image2 = image
            ' The stylesheet skin is applied before the explicit settings below. ID, ImageUrl and
            ' ImageAlign therefore override any values the theme's skin supplies.
            image.ApplyStyleSheetSkin(Me)
            image.ID = "Image2"
            ' The ~ path is resolved to the application root when the image renders.
            image.ImageUrl = "~/images/black-error-16.png"
            image.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {image, Nothing, 2066, 101, False})
            Return image
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As System.Web.UI.LiteralControl
            ' The nbsp keeps a space between the icon and the heading. The line div is opened and
            ' closed here at a fixed 200px width, and the br separates the heading from the markup
            ' that RadCodeBlock1 writes.
            Dim literal As New System.Web.UI.LiteralControl("&nbsp;Error Sending Email</div> " & vbCrLf &
                "    <div class=""line"" style=""width: 200px;""></div>  " & vbCrLf &
                "        <br />" & vbCrLf &
                "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 2167, 112, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim codeBlock As New Telerik.Web.UI.RadCodeBlock()
            ' The RadCodeBlock1 field and the tree share this instance.
            Me.RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            ' Content is written by __RenderRadCodeBlock1 at render time, so the session value is
            ' read when the page renders, not when the tree is built.
            codeBlock.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
            ' Nothing is added to this code block as a child. Its whole output comes from the
            ' delegate, so edits to the error table belong in __RenderRadCodeBlock1.
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 2279, 1061, False})
            Return codeBlock
        End Function

        ''' <summary>
        ''' Writes three segments in fixed order: static resource markup, the encoded error code,
        ''' then literal markup that ends the table. Moving the middle write would place the error
        ''' code outside its table cell.
        ''' </summary>
        Private Sub __RenderRadCodeBlock1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            ' The path, the two integers and the flag are passed to the helper unchanged. They
            ' match the order of this method's writes.
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/emailerror.aspx", 2335, 795, True})
            ' Writes 795 bytes of static markup from the page's string resource, starting at
            ' offset 0. This needs SetStringResourcePointer to have run in FrameworkInitialize.
            ' The last Write below closes a td and a table, so their opening tags come from this
            ' markup.
            Me.WriteUTF8ResourceString(__w, 0, 795, True)
            ' Ends tracing for the resource segment before the session value is written.
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            ' Second segment: only the encoded ErrorCode value. Its text lands inside the td that
            ' the resource markup left open.
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/emailerror.aspx", 3130, 49, False})
            ' The session value is HTML-encoded so any markup in the error code shows as text. A
            ' missing ErrorCode makes HtmlEncode return Nothing, and nothing is written.
            __w.Write(System.Web.HttpUtility.HtmlEncode(Me.Session("ErrorCode")))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            ' Third segment: literal markup that finishes the error row, adds two spacer rows of
            ' nbsp cells and closes the table.
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/error/emailerror.aspx", 3179, 138, True})
            ' Written as one string. The closing td and table tags depend on opening tags from the
            ' 795-byte resource, so these two pieces must be edited together.
            __w.Write("</td>" & vbCrLf &
                "      </tr>" & vbCrLf &
                "      <tr>" & vbCrLf &
                "        <td>&nbsp;</td>" & vbCrLf &
                "      </tr>" & vbCrLf &
                "      <tr>" & vbCrLf &
                "        <td>&nbsp;</td>" & vbCrLf &
                "      </tr>" & vbCrLf &
                "    </table>" & vbCrLf &
                "    ")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As System.Web.UI.LiteralControl
            ' Closes paddingContainer and innerPageContainer from control11. The outer container
            ' stays open until control14, after MainPanel.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "        </div>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3340, 44, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            ' MainPanel is a RadAjaxPanel, so the controls nested in it sit within its AJAX
            ' region, while the footer and close link are added to the form outside it.
            Dim panel As New Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = panel
            ' As with Image2, the skin is applied first so the size and CssClass set below take
            ' precedence.
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim openingLiteral As System.Web.UI.LiteralControl
            Dim image As System.Web.UI.WebControls.Image
            Dim titleLiteral As System.Web.UI.LiteralControl
            Dim codeBlock As Telerik.Web.UI.RadCodeBlock
            Dim closingLiteral As System.Web.UI.LiteralControl
            Dim parser As System.Web.UI.IParserAccessor
            ' A Unit of 100 with Percentage renders as width 100% in the panel's style.
            panel.Width = New System.Web.UI.WebControls.Unit(100.0, System.Web.UI.WebControls.UnitType.Percentage)
            ' The percentage height fills the page only because the inline style sets html, body
            ' and form to height 100%.
            panel.Height = New System.Web.UI.WebControls.Unit(100.0, System.Web.UI.WebControls.UnitType.Percentage)
            ' Set after ApplyStyleSheetSkin, so any CssClass from the skin is replaced.
            panel.CssClass = "mainPanel"
            ' Children are added in render order. The literals carry unbalanced tags, so
            ' reordering them breaks the markup nesting.
            openingLiteral = Me.__BuildControl__control11()
            parser = panel
            parser.AddParsedSubObject(openingLiteral)
            image = Me.__BuildControlImage2()
            parser.AddParsedSubObject(image)
            titleLiteral = Me.__BuildControl__control12()
            parser.AddParsedSubObject(titleLiteral)
            codeBlock = Me.__BuildControlRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock)
            closingLiteral = Me.__BuildControl__control13()
            parser.AddParsedSubObject(closingLiteral)
            ' The panel is traced after all five children, matching the other container builders.
            Me.__PageInspector_SetTraceData(New Object() {panel, Nothing, 1785, 1622, False})
            Return panel
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As System.Web.UI.LiteralControl
            ' Closes outerPageContainer and opens popupFooter, which control15 closes after
            ' CloseButton. The id popupFooter is the element the head script shows.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf &
                "        </div>" & vbCrLf &
                "                <div class=""popupFooter"" id=""popupFooter"" style=""display: none;"">" & vbCrLf &
                "            ")
            ' This literal sits between MainPanel and CloseButton. It must stay in that position
            ' for the close link to end up inside popupFooter.
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3407, 113, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCloseButton() As System.Web.UI.WebControls.LinkButton
            Dim button As New System.Web.UI.WebControls.LinkButton()
            Me.CloseButton = button
            ' The skin is applied before CssClass, Text and the style attribute, so those explicit
            ' values win.
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CloseButton"
            ' CssClass gives the link the stLink2 class. The margin below is added separately as
            ' an inline style.
            button.CssClass = "stLink2"
            button.Text = "Close"
            ' Runs Close_Window in the browser, which calls close on the RadWindow returned by
            ' GetRadWindow.
            button.OnClientClick = "Close_Window()"
            ' The inline style goes in through IAttributeAccessor as a plain attribute and keeps a
            ' 25px right margin on the link.
            CType(button, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-right: 25px;")
            Me.__PageInspector_SetTraceData(New Object() {button, Nothing, 3520, 156, False})
            Return button
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As System.Web.UI.LiteralControl
            ' Apart from the tag that closes popupFooter, it holds only whitespace that precedes
            ' the closing tags in control16.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3676, 22, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim form As New System.Web.UI.HtmlControls.HtmlForm()
            ' The form1 field and the form in the tree are the same object.
            Me.form1 = form
            form.ID = "form1"
            Dim leadingLiteral As System.Web.UI.LiteralControl = Me.__BuildControl__control9()
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim outerLiteral As System.Web.UI.LiteralControl
            Dim panel As Telerik.Web.UI.RadAjaxPanel
            Dim footerLiteral As System.Web.UI.LiteralControl
            Dim button As System.Web.UI.WebControls.LinkButton
            Dim closingLiteral As System.Web.UI.LiteralControl
            ' The form gets seven children in order: whitespace, script manager, outer container
            ' opener, MainPanel, footer opener, close link and footer closer.
            Dim parser As System.Web.UI.IParserAccessor = form
            parser.AddParsedSubObject(leadingLiteral)
            scriptManager = Me.__BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            outerLiteral = Me.__BuildControl__control10()
            parser.AddParsedSubObject(outerLiteral)
            panel = Me.__BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            footerLiteral = Me.__BuildControl__control14()
            parser.AddParsedSubObject(footerLiteral)
            button = Me.__BuildControlCloseButton()
            parser.AddParsedSubObject(button)
            closingLiteral = Me.__BuildControl__control15()
            parser.AddParsedSubObject(closingLiteral)
            ' The form is traced only after all seven children are added.
            Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 1560, 2145, False})
            Return form
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As System.Web.UI.LiteralControl
            ' Closes body and html, opened by control8 and control2. It must remain the page's
            ' last child.
            Dim literal As New System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 3705, 20, True})
            Return literal
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As error_emailerror_aspx)
            ' Set before any control is added, so view state for this page is always encrypted.
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            ' Called before any control is built, so any culture the base class sets here is in
            ' effect for the whole tree.
            Me.InitializeCulture()
            Dim htmlLiteral As System.Web.UI.LiteralControl = Me.__BuildControl__control2()
            Dim head As System.Web.UI.HtmlControls.HtmlHead
            Dim bodyLiteral As System.Web.UI.LiteralControl
            Dim form As System.Web.UI.HtmlControls.HtmlForm
            Dim closingLiteral As System.Web.UI.LiteralControl
            ' The page itself is the root. Five children are appended in order: the html opener,
            ' the head, the body opener, the form and the closing tags.
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(htmlLiteral)
            head = Me.__BuildControlHead1()
            parser.AddParsedSubObject(head)
            bodyLiteral = Me.__BuildControl__control8()
            parser.AddParsedSubObject(bodyLiteral)
            form = Me.__BuildControlform1()
            parser.AddParsedSubObject(form)
            closingLiteral = Me.__BuildControl__control16()
            parser.AddParsedSubObject(closingLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' The base implementation runs first, before the resource pointer is set and the tree
            ' is built.
            MyBase.FrameworkInitialize()
            ' The resource pointer must be set before the tree is built and rendered, because
            ' WriteUTF8ResourceString reads from it.
            Me.SetStringResourcePointer(error_emailerror_aspx.__stringResource, 0)
            ' The tree is rebuilt for each page instance, because FrameworkInitialize runs once
            ' per request on a new object.
            Me.__BuildControlTree(Me)
            ' Each instance registers the same shared dependency list that the first construction
            ' wrapped.
            Me.AddWrappedFileDependencies(error_emailerror_aspx.__fileDependencies)
            ' Enables request validation, applied to form, query string and cookie values when
            ' they are read.
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' Returns the same constant for every instance. The framework uses a page type's hash
            ' code when it checks view state produced for that type.
            Return 815867855
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Delegates to Page.ProcessRequest, which runs the page life cycle, including
            ' FrameworkInitialize and the render of RadCodeBlock1.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
