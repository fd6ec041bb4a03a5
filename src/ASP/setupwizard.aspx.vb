Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Namespace ASP

    ''' <summary>
    ''' This is the page class for setupwizard.aspx. It derives from the code-behind class, which
    ''' declares every control field assigned here, and all of them are set during
    ''' FrameworkInitialize.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGlobalScopeAttribute()>
    Public Class admin_passwordresetportal_setupwizard_aspx
        Inherits Global.admin_passwordresetportal_setupwizard
        Implements Global.System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared by every instance in the application domain. It stays False until the first
        ''' constructor has stored the dependency list and is never reset, so apart from the
        ''' unlocked race noted in the constructor the list is built once per domain.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Typed Object because the value from GetWrappedFileDependencies is handed straight back
        ''' to AddWrappedFileDependencies in FrameworkInitialize without being inspected. The
        ''' constructor fills it before any instance method runs, so FrameworkInitialize on any
        ''' instance finds it already set.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Being Shared, the lookup runs once per application domain when the type is first used.
        ''' It holds Nothing when the tracing assembly cannot be loaded.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As Global.System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        ''' <summary>
        ''' The debugger attribute makes a debugger running with Just My Code step over this member.
        ''' The build functions below carry the same attribute, so stepping passes straight through
        ''' control creation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            ' The code-behind's constructor runs before anything below it. Any value it sets for
            ' AppRelativeVirtualPath or for the script timeout is therefore overwritten by the
            ' assignments that follow.
            MyBase.New()
            ' Relative and '~/' URLs on this page's controls are resolved against this path, so it
            ' must name the page's real location.
            Me.AppRelativeVirtualPath = "~/admin/passwordresetportal/setupwizard.aspx"
            ' Only the first instance in the application domain fills the shared dependency list,
            ' and later instances reuse it. The flag is not locked, so two simultaneous first
            ' requests can both run this block. Each builds the same two paths and the last
            ' assignment stays.
            If (__initialized = False) Then
                ' Only the wrapped result is kept in the shared field. The plain string array is
                ' needed just long enough to be passed to GetWrappedFileDependencies.
                Dim dependencies() As String
                ' ReDim takes the upper bound, not the length, so dependencies(1) gives two slots,
                ' 0 and 1. Adding a third file needs ReDim dependencies(2).
                ReDim dependencies(1)
                ' This entry names the same file as AppRelativeVirtualPath above, so moving or
                ' renaming the page means updating both strings.
                dependencies(0) = "~/admin/passwordresetportal/setupwizard.aspx"
                ' The code-behind path is the page path with .vb appended, so renaming the page
                ' affects this entry as well.
                dependencies(1) = "~/admin/passwordresetportal/setupwizard.aspx.vb"
                ' Both the markup file and its code-behind are listed, so a change to either one
                ' invalidates this page type.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' The flag is set only after the wrapped list is stored. If
                ' GetWrappedFileDependencies throws, the flag stays False and the next instance
                ' runs the whole block again instead of going on with an unset list.
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds, so 30000000 allows about 347 days (30,000,000
            ' / 86,400 ≈ 347.2) before ASP.NET may end the request. It is assigned on every
            ' construction, so each request for this page gets it. The runtime applies it only
            ' when debug compilation is off.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' With False, methods named like Page_Load are not bound by name. Handlers in the
        ''' code-behind run only if they are attached explicitly, for example with a Handles clause.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control2() As LiteralControl
            ' The html element opened here stays open through the head, the body and the form, and
            ' only the literal that ends the tree closes it, so the two literals have to stay
            ' paired. The two line breaks before the doctype are whitespace, which browsers accept
            ' ahead of it.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf &
                "<!DOCTYPE html>" & vbCrLf & vbCrLf &
                "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            ' The array holds the new control, Nothing, two integers and a Boolean, and it goes to
            ' the helper unchanged. Across the builders the Boolean is True for each
            ' LiteralControl and False for the server controls. Nothing in the page reads these
            ' values back.
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 245, 68, True})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Only the Shared field initializer above calls this, with "SetTraceData", so it runs once
        ''' per application domain. Type.GetType with an assembly-qualified name loads that assembly
        ''' when it can be found. The second False argument makes the type-name match
        ''' case-sensitive.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As Global.System.Reflection.MethodInfo
            ' throwOnError is False, so a missing assembly or type yields Nothing instead of an
            ' exception, and the page renders the same without it.
            Dim helperClass As Global.System.Type = Global.System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            ' A Nothing type means the assembly or the type could not be resolved. The method
            ' lookup is then skipped rather than called on Nothing.
            If helperClass IsNot Nothing Then
                ' GetMethod also returns Nothing when no public method has this name, which
                ' likewise switches tracing off.
                Return helperClass.GetMethod(helperName)
            Else
                ' Returning Nothing leaves __PageInspector_SetTraceDataMethod empty for the life
                ' of the domain, so every later trace call costs a single Nothing test.
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' This is an instance method, but it reads only the Shared MethodInfo, so page instances
        ''' on every thread share the same lookup result.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters() As Object)
            ' Every build function calls this. When the helper was not found it does nothing, so
            ' the argument arrays never affect what is rendered.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                ' The target is Nothing because the helper method is Shared. The array is passed
                ' unchanged as its argument list.
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            ' '~/' is turned into an application-relative URL when this link renders, unlike the
            ' script src paths in the next literal.
            __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            ' rel and type go into the control's Attributes collection and are written out as
            ' given, next to the resolved href.
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 353, 81, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control4() As LiteralControl
            ' These src paths start at the site root and are emitted unchanged, so they load only
            ' when the application runs at the root. Scripts run in the order listed, so jQuery
            ' runs before the second library.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf &
                "    <script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 434, 179, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control5() As HtmlTitle
            ' The title element starts empty, and any title has to be set from code.
            Dim __ctrl As HtmlTitle = New HtmlTitle()
            ' This HtmlTitle is a child of the server-side head, so assigning Page.Title from code
            ' fills it. If no title is assigned, an empty title element is rendered.
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 613, 15, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControllitHead() As Literal
            ' A Literal, unlike the LiteralControl pieces around it, has an ID and a field, so
            ' code-behind can reach it. Its Mode is left at the default.
            Dim __ctrl As Literal = New Literal()
            ' Empty when built. Any Text the code-behind gives it is written into the head as
            ' markup, after the title and before the inline style block.
            Me.litHead = __ctrl
            ' The ID is the key FindControl uses. The field assignment above gives the code-behind
            ' direct access either way.
            __ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 634, 43, False})
            Return __ctrl
        End Function

        ''' <summary>
        ''' This block comes after both the linked style sheet and litHead, so its rules win over
        ''' rules of equal specificity from either of them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control6() As LiteralControl
            ' The !important rules for the dock frame classes win over other rules for the same
            ' elements, whatever order the style sheets load in.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "    <style type=""text/css"">" & vbCrLf &
                "        .rdContent:hover {" & vbCrLf &
                "            background-color: #f0f8ff;" & vbCrLf &
                "            cursor: pointer;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .rdLeft, .rdRight, .rdBottom {" & vbCrLf &
                "            display: none !important;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .RadDock {" & vbCrLf &
                "            border: 1px solid #b7d2e6;" & vbCrLf &
                "            border-top: 0px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .rdTitleBar {" & vbCrLf &
                "            display: block;" & vbCrLf &
                "            padding-left: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style3 {" & vbCrLf &
                "            width: 111px;" & vbCrLf &
                "            height: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style4 {" & vbCrLf &
                "            width: 570px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style5 {" & vbCrLf &
                "            width: 5px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style7 {" & vbCrLf &
                "            text-align: left;" & vbCrLf &
                "            width: 12px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style8 {" & vbCrLf &
                "            text-align: left;" & vbCrLf &
                "            width: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style9 {" & vbCrLf &
                "            width: 179px;" & vbCrLf &
                "            height: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style10 {" & vbCrLf &
                "            width: 179px;" & vbCrLf &
                "            height: 10px;" & vbCrLf &
                "            font-weight: bold;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style12 {" & vbCrLf &
                "            text-align: left;" & vbCrLf &
                "            width: 12px;" & vbCrLf &
                "            height: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style13 {" & vbCrLf &
                "            height: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style14 {" & vbCrLf &
                "            width: 179px;" & vbCrLf &
                "            height: 10px;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style15 {" & vbCrLf &
                "            width: 100%;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style16 {" & vbCrLf &
                "            width: 108%;" & vbCrLf &
                "            vertical-align: top;" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        .style17 {" & vbCrLf &
                "            width: 355px;" & vbCrLf &
                "        }" & vbCrLf &
                "    </style>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 677, 1512, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control7() As LiteralControl
            ' The script finds the buttons by the literal ids 'CheckPasswordButton1' and
            ' 'CheckPasswordButton2', so those ImageButtons must render with exactly these client
            ' ids. If a button already shows checkpassword_issue.png, neither the spinner nor the
            ' 4500 ms reset replaces that image. displayPopupMessage comes from another script on
            ' the page. viewInformation calls top.openMyRadWindow, so it throws unless the
            ' top-level window defines that function. The image paths start at the site root and
            ' are used as written.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "    <script type=""text/javascript"">" & vbCrLf &
                "      " & vbCrLf &
                "        //Display the loading animation gif as we begin to check if the AD password matches" & vbCrLf &
                "        function ShowADCheckImage1() {" & vbCrLf &
                "            var buttonImageSrc = document.getElementById('CheckPasswordButton1').src;" & vbCrLf &
                "            if (buttonImageSrc.indexOf(""checkpassword_issue.png"") == -1)" & vbCrLf &
                "                document.getElementById('CheckPasswordButton1').src = '/images/loading2.gif';" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        function ShowVerifyStatus1(message) {" & vbCrLf &
                "            displayPopupMessage(message);" & vbCrLf & vbCrLf &
                "            //Reset the image back" & vbCrLf &
                "            setTimeout(function () {" & vbCrLf &
                "                var buttonImageSrc = document.getElementById('CheckPasswordButton1').src;" & vbCrLf & vbCrLf &
                "                if (buttonImageSrc.indexOf(""checkpassword_issue.png"") == -1)" & vbCrLf &
                "                    document.getElementById('CheckPasswordButton1').src = '/images/checkpassword.png';" & vbCrLf &
                "            }, 4500);" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        function ShowADCheckImage2() {" & vbCrLf &
                "            var buttonImageSrc = document.getElementById('CheckPasswordButton2').src;" & vbCrLf &
                "            if (buttonImageSrc.indexOf(""checkpassword_issue.png"") == -1)" & vbCrLf &
                "                document.getElementById('CheckPasswordButton2').src = '/images/loading2.gif';" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        function ShowVerifyStatus2(message) {" & vbCrLf &
                "            displayPopupMessage(message);" & vbCrLf & vbCrLf &
                "            //Reset the image back" & vbCrLf &
                "            setTimeout(function () {" & vbCrLf &
                "                var buttonImageSrc = document.getElementById('CheckPasswordButton2').src;" & vbCrLf & vbCrLf &
                "                if (buttonImageSrc.indexOf(""checkpassword_issue.png"") == -1)" & vbCrLf &
                "                    document.getElementById('CheckPasswordButton2').src = '/images/checkpassword.png';" & vbCrLf &
                "            }, 4500);" & vbCrLf &
                "        }" & vbCrLf & vbCrLf &
                "        function viewInformation() {" & vbCrLf &
                "            var strURL = ""/admin/passwordresetportal/accountinformation.aspx"";" & vbCrLf &
                "            top.openMyRadWindow(strURL, 650, 370);" & vbCrLf & vbCrLf &
                "        }" & vbCrLf &
                "</script> " & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2245, 1907, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
            Dim __ctrl As Global.Telerik.Web.UI.RadCodeBlock = New Global.Telerik.Web.UI.RadCodeBlock()
            ' The inline script is the code block's only child, one static literal, so it renders
            ' into the head unchanged on every request.
            Me.RadCodeBlock1 = __ctrl
            __ctrl.ID = "RadCodeBlock1"
            ' The script literal is built first and then attached. Each builder finishes a child
            ' before the parent's AddParsedSubObject call, so every child is complete when it
            ' joins the tree.
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control7()
            ' IParserAccessor is the interface the page parser uses to hand a parsed child to its
            ' container. AddParsedSubObject lets each control decide how it takes the child, and
            ' for most controls that means appending it to Controls.
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 2189, 1986, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlHead1() As HtmlHead
            ' A server-side head makes Page.Header available and lets the HtmlLink below resolve
            ' its '~/' Href. Plain text inside the literals of the head is emitted as written.
            Dim __ctrl As HtmlHead = New HtmlHead("head")
            Me.Head1 = __ctrl
            __ctrl.ID = "Head1"
            ' Children are appended in render order: the style sheet link, the library scripts,
            ' the title, litHead, the inline style and the code block. Reordering these calls
            ' reorders the head, which changes which CSS rules win and which scripts are defined
            ' first.
            Dim __ctrl1 As HtmlLink = Me.__BuildControl__control3()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            ' The library scripts follow the style sheet link. Script elements without async or
            ' defer load and run in sequence, so the inline functions in the code block at the end
            ' of the head are defined after both libraries have run.
            Dim __ctrl2 As LiteralControl = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As HtmlTitle = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As Literal = Me.__BuildControllitHead()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control6()
            __parser.AddParsedSubObject(__ctrl5)
            ' The code block is added last, so its script element is the final child of the head
            ' and renders after the inline style block.
            Dim __ctrl6 As Global.Telerik.Web.UI.RadCodeBlock = Me.__BuildControlRadCodeBlock1()
            __parser.AddParsedSubObject(__ctrl6)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 313, 3871, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control8() As LiteralControl
            ' The body element opens here and stays open until the final literal of the tree. The
            ' form is the only server control between them.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4184, 14, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control9() As LiteralControl
            ' Whitespace-only literals like this one reproduce the spacing of the markup. Removing
            ' one changes only the whitespace written between elements, which between inline
            ' elements can move content by one space.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4230, 10, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadStyleSheetManager1() As Global.Telerik.Web.UI.RadStyleSheetManager
            ' Only an ID is set, so the style sheet manager runs with its defaults. It is added to
            ' the form ahead of the script manager.
            Dim __ctrl As Global.Telerik.Web.UI.RadStyleSheetManager = New Global.Telerik.Web.UI.RadStyleSheetManager()
            Me.RadStyleSheetManager1 = __ctrl
            __ctrl.ID = "RadStyleSheetManager1"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4240, 103, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4343, 10, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadScriptManager1() As Global.Telerik.Web.UI.RadScriptManager
            ' The script manager must come before the AJAX manager and every control that needs
            ' its client scripts, which is why the form adds it ahead of them.
            Dim __ctrl As Global.Telerik.Web.UI.RadScriptManager = New Global.Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = __ctrl
            __ctrl.ID = "RadScriptManager1"
            ' The value is in seconds. With 3600, an AJAX postback can run for up to an hour
            ' before the client stops waiting for it.
            __ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4353, 119, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control11() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4472, 10, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control15() As Global.Telerik.Web.UI.AjaxUpdatedControl
            ' The builders for the AJAX settings do not call the trace helper, unlike every
            ' control builder. AjaxUpdatedControl and AjaxSetting objects are stored in the
            ' manager's collections and are not added to the control tree here.
            Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
            ' ControlID is a plain string that the manager resolves at run time, so it must equal
            ' the text box's ID exactly. Renaming the UserName box means changing this string and
            ' the setting's AjaxControlID as well.
            __ctrl.ControlID = "UserName"
            ' Inline mode wraps the updated box in a span rather than a div, so it stays on the
            ' same line as the help button that follows it.
            __ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        ''' <summary>
        ''' Takes the UpdatedControls collection that the setting already owns and adds to it,
        ''' instead of creating and returning a collection. Here it adds exactly one entry.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control15()
            __ctrl.Add(__ctrl1)
        End Sub

        ''' <summary>
        ''' One AjaxSetting pairs the control that starts an AJAX request with the controls that the
        ''' request re-renders.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control13() As Global.Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
            ' With AutoPostBack on, a changed UserName posts back when the box loses focus. This
            ' setting names only the box itself as the control updated by that request.
            __ctrl.AjaxControlID = "UserName"
            ' Fills the setting's own UpdatedControls collection. After this call the setting
            ' holds one updated control, the UserName box.
            Me.__BuildControl__control14(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control18() As Global.Telerik.Web.UI.AjaxUpdatedControl
            Dim __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControl = New Global.Telerik.Web.UI.AjaxUpdatedControl()
            ' This string must equal the ID of the event log user name box, just as the other
            ' setting depends on the exact ID "UserName".
            __ctrl.ControlID = "EventLogPrivUserName"
            ' Inline mode keeps this box in the table cell's text flow instead of starting a block
            ' of its own.
            __ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control17(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
            Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control18()
            __ctrl.Add(__ctrl1)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control16() As Global.Telerik.Web.UI.AjaxSetting
            Dim __ctrl As Global.Telerik.Web.UI.AjaxSetting = New Global.Telerik.Web.UI.AjaxSetting()
            ' Same pattern for the event log account: the box triggers its own postback and is the
            ' only control this setting updates.
            __ctrl.AjaxControlID = "EventLogPrivUserName"
            ' Fills the event log setting's UpdatedControls with its single entry.
            Me.__BuildControl__control17(__ctrl.UpdatedControls)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The two settings are independent: a change in one user name box updates only that box,
        ''' never the other one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control12(ByVal __ctrl As Global.Telerik.Web.UI.AjaxSettingsCollection)
            ' Settings are added in markup order: the UserName setting first, then the event log
            ' one.
            Dim __ctrl1 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control13()
            __ctrl.Add(__ctrl1)
            ' The event log setting is added second. Each setting names a different trigger, so
            ' neither one replaces the other.
            Dim __ctrl2 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control16()
            __ctrl.Add(__ctrl2)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadAjaxManager1() As Global.Telerik.Web.UI.RadAjaxManager
            Dim __ctrl As Global.Telerik.Web.UI.RadAjaxManager = New Global.Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = __ctrl
            ' The theme's skin values are applied first, so every property assigned after this
            ' line overrides the skin.
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadAjaxManager1"
            ' The script manager's AsyncPostBackTimeout is a typed property set to 3600. Here the
            ' same name and value go through the attribute accessor as the string "3600".
            CType(__ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            ' The manager's AjaxSettings collection is passed in and filled with the two settings.
            ' The manager's other properties keep their defaults or their skin values.
            Me.__BuildControl__control12(__ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4482, 750, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control19() As LiteralControl
            ' Opens outerPageContainer, which stays open across MainPanel and the validators and
            ' is closed by the literal at the end of the form. The validators therefore render
            ' inside this div but outside the panel.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "        <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf &
                "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5232, 80, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control20() As LiteralControl
            ' Opens three nested divs. The title div is closed by the literal after Image1, while
            ' paddingContainer and innerPageContainer stay open until the literal after the Save
            ' button. The inline overflow: visible overrides any overflow rule from the
            ' innerPageContainer class.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "                    <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "                        <div class=""title"">" & vbCrLf &
                "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5412, 250, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlImage1() As Image
            ' Image1 is an Image, not an ImageButton, so it renders a plain img element and never
            ' posts back.
            Dim __ctrl As Image = New Image()
            Me.Image1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Image1"
            ' The '~/' prefix is resolved against the application root when the image renders,
            ' just as for the style sheet link in the head.
            __ctrl.ImageUrl = "~/images/black-system-settings-16.png"
            ' Baseline aligns the icon with the baseline of the title text that follows it.
            __ctrl.ImageAlign = ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5662, 111, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control21() As LiteralControl
            ' The leading &nbsp; keeps a space between the icon and the title text. This literal
            ' closes the title div opened before Image1, then writes the divider line and the
            ' introduction, whose text mentions the Save button.
            Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;Password Reset Portal Setup Wizard" & vbCrLf &
                "                        </div>" & vbCrLf &
                "                        <div class=""line"" style=""width: 325px;""></div>" & vbCrLf &
                "                        <div style=""padding-bottom: 30px;"">" & vbCrLf &
                "                            Welcome to the 'Password Reset Portal Administration' area of Passwordstate. Prior to starting to use this feature, you are required to specify appropriate settings below.<br />" & vbCrLf &
                "                            <br />" & vbCrLf &
                "                            Once this information has been provided and you click the 'Save' button, the Navigation Menu items to the left will become enabled for you." & vbCrLf &
                "                        </div>" & vbCrLf & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5773, 677, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control23() As Global.Telerik.Web.UI.RadTab
            ' The tab has no ID and no field, so code can reach it only through
            ' RadTabStrip1.Tabs(0).
            Dim __ctrl As Global.Telerik.Web.UI.RadTab = New Global.Telerik.Web.UI.RadTab()
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Text = "Password Reset Portal Settings"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6701, 71, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControl__control22(ByVal __ctrl As Global.Telerik.Web.UI.RadTabCollection)
            Dim __ctrl1 As Global.Telerik.Web.UI.RadTab = Me.__BuildControl__control23()
            __ctrl.Add(__ctrl1)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadTabStrip1() As Global.Telerik.Web.UI.RadTabStrip
            Dim __ctrl As Global.Telerik.Web.UI.RadTabStrip = New Global.Telerik.Web.UI.RadTabStrip()
            Me.RadTabStrip1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadTabStrip1"
            __ctrl.Orientation = Global.Telerik.Web.UI.TabStripOrientation.HorizontalTop
            ' The strip drives RadMultiPage1 by ID. Both start at index 0, and each tab's index
            ' must have a page view at the same index in the multipage.
            __ctrl.SelectedIndex = 0
            ' The strip finds the multipage by this ID string, so renaming RadMultiPage1 means
            ' changing this value as well.
            __ctrl.MultiPageID = "RadMultiPage1"
            ' Skin is set after ApplyStyleSheetSkin, so "Metro" overrides any skin that the theme
            ' supplies.
            __ctrl.Skin = "Metro"
            ' Switching tabs does not run the required-field validators, so empty fields do not
            ' block moving between tabs.
            __ctrl.CausesValidation = False
            ' The strip is 1232 pixels wide, the same width as the Save row's div and two pixels
            ' more than RadMultiPage1's 1230.
            __ctrl.Width = New Unit(1232.0R, UnitType.Pixel)
            Me.__BuildControl__control22(__ctrl.Tabs)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6450, 407, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control24() As LiteralControl
            ' The HTML comment reaches the browser as ordinary text inside this literal. Only
            ' server-side comments would be removed before rendering.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 6857, 148, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control25() As LiteralControl
            ' This is the first child of the multipage, ahead of the page view. Its whitespace and
            ' comment render inside the multipage's own element.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf &
                "                            <!-- Beginning of Password Reset Portal Settings Tab -->" & vbCrLf &
                "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7115, 118, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control26() As LiteralControl
            ' The first row's cells start a two-column grid inside the Active Directory fieldset,
            ' with labels in 200-pixel cells and boxes in the cell beside them. The port 636 note
            ' is text only. No control on the page takes a port number.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                <div style=""padding: 10px;"">" & vbCrLf & vbCrLf &
                "                                    <table style=""border: none; padding: 0px; border: 0px;"">" & vbCrLf &
                "                                        <tr>" & vbCrLf &
                "                                            <td style=""vertical-align: top;"">" & vbCrLf & vbCrLf &
                "                                                <fieldset style=""width: 600px; padding-left: 7px; padding-bottom: 10px;"">" & vbCrLf &
                "                                                    <legend>Active Directory Details</legend>" & vbCrLf &
                "                                                    <div style=""padding: 10px;"">" & vbCrLf &
                "                                                        Please specify appropriate details for your domain below. " & vbCrLf &
                "                                                        <br /><br />" & vbCrLf &
                "                                                        <strong>Please Note: </strong> Your domain must be configured for LDAP over SSL on Port 636 - please refer to the Security Administrator's manual for how to configure this for trusted, and non-trusted domains." & vbCrLf &
                "                                                    <br />" & vbCrLf &
                "                                                        <br />" & vbCrLf &
                "                                                        <table>" & vbCrLf &
                "                                                            <tr>" & vbCrLf &
                "                                                                <td style=""height: 30px; width: 200px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7292, 1490, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel5() As Label
            Dim __ctrl As Label = New Label()
            ' No AssociatedControlID is set, so this Label renders as a span rather than a label
            ' element tied to its text box.
            Me.Label5 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label5"
            __ctrl.Text = "AD Domain NetBIOS Name"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8782, 80, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control27() As LiteralControl
            ' The asterisk is plain markup with the class requiredField and does no checking
            ' itself. RequiredFieldValidator1, near the end of the form, is the check for this
            ' field.
            Dim __ctrl As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                                <td style=""height: 30px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 8862, 290, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlADDomainNetBIOS() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.ADDomainNetBIOS = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            ' A TextBox is created again on every request. Its ID becomes part of the field's name
            ' in the posted form, and the posted value is loaded into Text by that name after the
            ' tree is built, so renaming the ID changes which posted value fills the box.
            __ctrl.ID = "ADDomainNetBIOS"
            ' 376 pixels is the width shared by the NetBIOS, FQDN, domain controller FQDN and LDAP
            ' boxes. The two privileged account boxes on the left are 356.
            __ctrl.Width = New Unit(376.0R, UnitType.Pixel)
            ' MaxLength limits typing only in the browser. The server receives whatever is posted,
            ' which may be longer than 50 characters.
            __ctrl.MaxLength = 50
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9152, 92, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control28() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9244, 76, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel7() As Label
            Dim __ctrl As Label = New Label()
            Me.Label7 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label7"
            __ctrl.Text = "e.g. corpdomain"
            ' The grey italic look comes from a raw style attribute rather than from the ForeColor
            ' or Font properties.
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "font-style: italic; color: #777777;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9320, 119, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control29() As LiteralControl
            ' Closes the NetBIOS row and opens the FQDN row with the same 200-pixel label cell.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                            </tr>" & vbCrLf &
                "                                                            <tr>" & vbCrLf &
                "                                                                <td style=""height: 30px; width: 200px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9439, 401, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel2() As Label
            Dim __ctrl As Label = New Label()
            Me.Label2 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label2"
            __ctrl.Text = "FQDN"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9840, 62, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control30() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                                <td style=""height: 30px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 9902, 254, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlFQDN() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            ' Like the NetBIOS box, this box gets the user's text back from the posted form by its
            ' ID after the tree is built. The ID "FQDN" also ties it to RequiredFieldValidator3.
            Me.FQDN = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "FQDN"
            __ctrl.Width = New Unit(376.0R, UnitType.Pixel)
            ' Browser-side limit of 100 characters, and required through RequiredFieldValidator3.
            __ctrl.MaxLength = 100
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10156, 82, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10238, 76, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel9() As Label
            Dim __ctrl As Label = New Label()
            Me.Label9 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label9"
            __ctrl.Text = "e.g. corpdomain.example"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "font-style: italic; color: #777777;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10314, 126, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control32() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                            </tr>" & vbCrLf &
                "                                                            <tr>" & vbCrLf &
                "                                                                <td style=""height: 30px; width: 200px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10440, 401, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel17() As Label
            Dim __ctrl As Label = New Label()
            Me.Label17 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label17"
            __ctrl.Text = "Domain Controller FQDN"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10841, 81, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                                <td style=""height: 30px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 10922, 254, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlDomainControllerFQDN() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.DomainControllerFQDN = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DomainControllerFQDN"
            __ctrl.Width = New Unit(376.0R, UnitType.Pixel)
            ' Optional field: no validator checks it, unlike the NetBIOS name, FQDN and LDAP
            ' string boxes.
            __ctrl.MaxLength = 100
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11176, 98, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11274, 76, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel18() As Label
            Dim __ctrl As Label = New Label()
            Me.Label18 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label18"
            ' The hint is long enough to wrap under the box in its cell. A cell's height of 30
            ' pixels is only a minimum, so the row grows to fit the text.
            __ctrl.Text = "e.g. adserver1.corpdomain.example (this should only be required if you are having issues contacting the domain over restricted networks like the Internet)"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "font-style: italic; color: #777777;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11350, 258, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                            </tr>" & vbCrLf &
                "                                                            <tr>" & vbCrLf &
                "                                                                <td style=""height: 30px; width: 200px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 11608, 401, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel1() As Label
            Dim __ctrl As Label = New Label()
            Me.Label1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label1"
            __ctrl.Text = "AD Domain LDAP Query String"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12009, 85, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control36() As LiteralControl
            ' The asterisk marks the LDAP query string as required, and RequiredFieldValidator2
            ' performs the check.
            Dim __ctrl As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                                <td style=""height: 30px; vertical-align: top;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12094, 290, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlADDomainLDAP() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.ADDomainLDAP = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ADDomainLDAP"
            __ctrl.Width = New Unit(376.0R, UnitType.Pixel)
            ' Browser-side limit of 100 characters, and required through RequiredFieldValidator2.
            __ctrl.MaxLength = 100
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12384, 90, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control37() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12474, 76, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel8() As Label
            Dim __ctrl As Label = New Label()
            Me.Label8 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label8"
            __ctrl.Text = "e.g. dc=corpdomain,dc=example"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "font-style: italic; color: #777777;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12550, 135, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control38() As LiteralControl
            ' padding-top: 10px is set on both cells of this row, which sets the privileged
            ' account rows apart from the domain rows above.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                            </tr>" & vbCrLf &
                "                                                            <tr>" & vbCrLf &
                "                                                                <td style=""height: 30px; width: 200px; vertical-align: top; padding-top: 10px;"">" & vbCrLf &
                "                                                                    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 12685, 420, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel6() As Label
            Dim __ctrl As Label = New Label()
            Me.Label6 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label6"
            __ctrl.Text = "Privleged Account UserName"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13105, 84, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control39() As LiteralControl
            ' The cell's opening tag ends the string with no line break, so the UserName box is
            ' written straight after the td tag with no whitespace before it.
            Dim __ctrl As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                                <td style=""height: 30px; vertical-align: top; padding-top: 10px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13189, 239, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlUserName() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            ' The ID "UserName" is used as a string in two other places, the first AJAX setting
            ' and RequiredFieldValidator4. All three must agree.
            Me.UserName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "UserName"
            ' 356 pixels is twenty less than the domain boxes. The help button follows on the same
            ' line.
            __ctrl.Width = New Unit(356.0R, UnitType.Pixel)
            __ctrl.MaxLength = 100
            ' Posts back when the box loses focus after a change, through the RadAjaxManager1
            ' setting for UserName.
            __ctrl.AutoPostBack = True
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13428, 106, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control40() As LiteralControl
            ' The non-breaking space separates the help button from the box and keeps the line
            ' from breaking between them.
            Dim __ctrl As LiteralControl = New LiteralControl("&nbsp;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13534, 6, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlHelpButton() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            Me.HelpButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "HelpButton"
            ' The '~/' prefix is resolved against the application root when the button renders.
            __ctrl.ImageUrl = "~/images/black-information-16.png"
            __ctrl.Width = New Unit(14.0R, UnitType.Pixel)
            ' The icon is drawn at 14 by 14 pixels through the width and height styles that Width
            ' and Height render.
            __ctrl.Height = New Unit(14.0R, UnitType.Pixel)
            __ctrl.ImageAlign = ImageAlign.TextTop
            ' The script does not return false, so the button still submits the form after the
            ' window opens. CausesValidation False keeps empty required fields from blocking that
            ' submit.
            __ctrl.OnClientClick = "viewInformation();"
            ' The ToolTip renders as the title attribute, which the browser shows on hover.
            __ctrl.ToolTip = "Click for important information about this account"
            ' Three buttons share TabIndex 101. Among equal positive indexes the browser follows
            ' document order, and all of them come before controls with no index set.
            __ctrl.TabIndex = 101S
            __ctrl.CausesValidation = False
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 2px;")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13540, 302, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control41() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                     Please specify account in the format of domain\userid." & vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                            </tr>" & vbCrLf &
                "                                                             <tr>" & vbCrLf &
                "                                                                <td style=""height: 30px; width: 150px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 13842, 463, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel15() As Label
            Dim __ctrl As Label = New Label()
            Me.Label15 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label15"
            __ctrl.Text = "Privleged Account Password"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14305, 85, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control42() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                                <td style=""height: 30px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14390, 220, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlPassword() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            ' The ID "Password" is the string that ties this box to RequiredFieldValidator5.
            Me.Password = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Password"
            __ctrl.Width = New Unit(356.0R, UnitType.Pixel)
            ' A password-mode box never writes its Text back into the rendered page. After any
            ' re-render of this box the field is blank and has to be typed again before Save.
            __ctrl.TextMode = TextBoxMode.Password
            __ctrl.AutoCompleteType = AutoCompleteType.Disabled
            ' Both settings ask the browser not to store or autofill this field. No MaxLength is
            ' set, so the browser puts no limit on the password's length.
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14610, 137, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control43() As LiteralControl
            ' Whitespace between the password box and the check button, which follows on the same
            ' line.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14747, 66, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlCheckPasswordButton1() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            Me.CheckPasswordButton1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "CheckPasswordButton1"
            ' The server resolves '~/' in this ImageUrl, while the client script resets src to
            ' '/images/checkpassword.png'. The two point at the same file only when the
            ' application runs at the site root.
            __ctrl.ImageUrl = "~/images/checkpassword.png"
            __ctrl.ToolTip = "Check the password matches"
            __ctrl.TabIndex = 101S
            ' The client handler only swaps the image for a spinner and does not cancel the click,
            ' so the form still posts back to run the check. CausesValidation False lets the check
            ' run while other required fields are still empty.
            __ctrl.CausesValidation = False
            __ctrl.OnClientClick = "ShowADCheckImage1();"
            ' AbsMiddle centres the button image on the line of the password box.
            __ctrl.ImageAlign = ImageAlign.AbsMiddle
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 14813, 235, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control44() As LiteralControl
            ' Closes the Active Directory table, div, fieldset and cell. It then adds a 20-pixel
            ' spacer cell and opens the Event Log Monitoring fieldset in the third cell of the
            ' same outer row, so the two fieldsets sit side by side.
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                    This account must have permissions to query Security Group memberships, and also to reset the password for user's accounts in Active Directory." & vbCrLf &
                "                                                                </td>" & vbCrLf &
                "                                                            </tr>" & vbCrLf &
                "                                                        </table>" & vbCrLf & vbCrLf &
                "                                                    </div>" & vbCrLf &
                "                                                </fieldset>" & vbCrLf &
                "                                            </td>" & vbCrLf &
                "                                            <td style=""vertical-align: top; width: 20px;"">&nbsp;</td>" & vbCrLf &
                "                                            <td style=""vertical-align: top;"">" & vbCrLf & vbCrLf &
                "                                                <fieldset style=""width:550px; padding-left: 7px; padding-bottom: 10px;"">" & vbCrLf &
                "                                                    <legend>Event Log Monitoring</legend>" & vbCrLf &
                "                                                    If you would like to monitor for account lockouts, you can specify one or more Domain Controllers below, separated on each line (more domain controllers can be added later if required)." & vbCrLf &
                "                                                   <br />" & vbCrLf &
                "                                                    <br />" & vbCrLf &
                "                                                    <table>" & vbCrLf &
                "                                                        <tr>" & vbCrLf &
                "                                                            <td style=""height: 30px; width: 200px; vertical-align: top;"">" & vbCrLf &
                "                                                                ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 15048, 1664, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel3() As Label
            Dim __ctrl As Label = New Label()
            Me.Label3 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label3"
            __ctrl.Text = "Domain Controller(s)"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16712, 78, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control45() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                            </td>" & vbCrLf &
                "                                                            <td style=""height: 30px; vertical-align: top;"">" & vbCrLf &
                "                                                                ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 16790, 242, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlDomainControllers() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            ' A multi-line box posts all its lines in one Text string, with line breaks between
            ' the names.
            Me.DomainControllers = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "DomainControllers"
            ' 326 pixels wide. This box sits in the right-hand fieldset, which is 550 pixels wide
            ' against 600 on the left.
            __ctrl.Width = New Unit(326.0R, UnitType.Pixel)
            ' The page text asks for one domain controller per line. Rows 4 sets only the visible
            ' height, not how many lines are allowed, and there is no MaxLength. No validator
            ' covers this box, so it may be left empty.
            __ctrl.TextMode = TextBoxMode.MultiLine
            __ctrl.Rows = 4
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17032, 109, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control46() As LiteralControl
            ' The PDC note is guidance text only. The box accepts whatever names are typed.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                                <br />" & vbCrLf &
                "                                                                (Generally you only need to add the domain controller which holds the Primary Domain Controller (PDC) emulator role, but others can be added if needed)" & vbCrLf &
                "                                                            </td>" & vbCrLf &
                "                                                        </tr>" & vbCrLf &
                "                                                        <tr>" & vbCrLf &
                "                                                            <td style=""height: 30px; width: 200px; vertical-align: top; padding-top: 10px;"">" & vbCrLf &
                "                                                                ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17141, 689, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel4() As Label
            Dim __ctrl As Label = New Label()
            Me.Label4 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label4"
            __ctrl.Text = "Privleged Account UserName"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17830, 84, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control47() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                            </td>" & vbCrLf &
                "                                                            <td style=""height: 30px; vertical-align: top; padding-top: 10px;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17914, 195, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlEventLogPrivUserName() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            ' The string "EventLogPrivUserName" in the second AJAX setting refers to this ID, so
            ' the two must match.
            Me.EventLogPrivUserName = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "EventLogPrivUserName"
            ' 306 pixels, narrower than the 356 used for the matching box in the left fieldset.
            __ctrl.Width = New Unit(306.0R, UnitType.Pixel)
            __ctrl.MaxLength = 100
            ' Posts back on change like UserName, but through the separate setting that updates
            ' only this box.
            __ctrl.AutoPostBack = True
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18109, 118, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control48() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                    Please specify account in the format of domain\userid." & vbCrLf &
                "                                                            </td>" & vbCrLf &
                "                                                        </tr>" & vbCrLf &
                "                                                            <tr>" & vbCrLf &
                "                                                            <td style=""height: 30px; width: 150px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18227, 449, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlLabel16() As Label
            Dim __ctrl As Label = New Label()
            Me.Label16 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "Label16"
            __ctrl.Text = "Privleged Account Password"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18676, 85, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control49() As LiteralControl
            ' Unlike the password row of the Active Directory fieldset, no asterisk span follows
            ' the label here.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                            </td>" & vbCrLf &
                "                                                            <td style=""height: 30px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18761, 176, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlEventLogPrivPassword() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.EventLogPrivPassword = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "EventLogPrivPassword"
            __ctrl.Width = New Unit(306.0R, UnitType.Pixel)
            ' Password mode, as with Password, so the value is not written back after a re-render.
            ' No validator covers the event log account, so both of its fields may stay empty.
            __ctrl.TextMode = TextBoxMode.Password
            __ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 18937, 149, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control50() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19086, 62, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlCheckPasswordButton2() As ImageButton
            Dim __ctrl As ImageButton = New ImageButton()
            Me.CheckPasswordButton2 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "CheckPasswordButton2"
            __ctrl.ImageUrl = "~/images/checkpassword.png"
            __ctrl.ToolTip = "Check the password matches"
            __ctrl.TabIndex = 101S
            __ctrl.CausesValidation = False
            ' Same pairing as CheckPasswordButton1, but for the event log account. It calls
            ' ShowADCheckImage2, which uses the id CheckPasswordButton2.
            __ctrl.OnClientClick = "ShowADCheckImage2();"
            __ctrl.ImageAlign = ImageAlign.AbsMiddle
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19148, 235, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control51() As LiteralControl
            ' Closes the Event Log table and fieldset, the outer cell, row and table, and the
            ' padded div that control26 opened, so the tags inside the page view balance.
            Dim __ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                                                This account must have permissions to query the 'Security' Event Log on any of the Domain Controllers you've specified above." & vbCrLf &
                "                                                            </td>" & vbCrLf &
                "                                                        </tr>" & vbCrLf &
                "                                                    </table>" & vbCrLf &
                "                                                </fieldset>" & vbCrLf &
                "                                            </td>" & vbCrLf &
                "                                        </tr>" & vbCrLf & vbCrLf &
                "                                    </table>" & vbCrLf & vbCrLf &
                "                                </div>" & vbCrLf &
                "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19383, 668, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlMiscellaneousPage() As Global.Telerik.Web.UI.RadPageView
            Dim __ctrl As Global.Telerik.Web.UI.RadPageView = New Global.Telerik.Web.UI.RadPageView()
            Me.MiscellaneousPage = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "MiscellaneousPage"
            ' Children are added in document order, and the literals carry opening and closing
            ' tags across controls. The table and fieldset opened in control26 are closed only in
            ' control44, and the event log fieldset and outer table are closed in control51.
            ' Moving, adding or removing a control without its neighbouring literals breaks the
            ' HTML nesting of the whole settings tab.
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control26()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As Label = Me.__BuildControlLabel5()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control27()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As TextBox = Me.__BuildControlADDomainNetBIOS()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control28()
            __parser.AddParsedSubObject(__ctrl5)
            Dim __ctrl6 As Label = Me.__BuildControlLabel7()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As LiteralControl = Me.__BuildControl__control29()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As Label = Me.__BuildControlLabel2()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As LiteralControl = Me.__BuildControl__control30()
            __parser.AddParsedSubObject(__ctrl9)
            Dim __ctrl10 As TextBox = Me.__BuildControlFQDN()
            __parser.AddParsedSubObject(__ctrl10)
            Dim __ctrl11 As LiteralControl = Me.__BuildControl__control31()
            __parser.AddParsedSubObject(__ctrl11)
            Dim __ctrl12 As Label = Me.__BuildControlLabel9()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As LiteralControl = Me.__BuildControl__control32()
            __parser.AddParsedSubObject(__ctrl13)
            Dim __ctrl14 As Label = Me.__BuildControlLabel17()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As LiteralControl = Me.__BuildControl__control33()
            __parser.AddParsedSubObject(__ctrl15)
            Dim __ctrl16 As TextBox = Me.__BuildControlDomainControllerFQDN()
            __parser.AddParsedSubObject(__ctrl16)
            Dim __ctrl17 As LiteralControl = Me.__BuildControl__control34()
            __parser.AddParsedSubObject(__ctrl17)
            Dim __ctrl18 As Label = Me.__BuildControlLabel18()
            __parser.AddParsedSubObject(__ctrl18)
            Dim __ctrl19 As LiteralControl = Me.__BuildControl__control35()
            __parser.AddParsedSubObject(__ctrl19)
            Dim __ctrl20 As Label = Me.__BuildControlLabel1()
            __parser.AddParsedSubObject(__ctrl20)
            Dim __ctrl21 As LiteralControl = Me.__BuildControl__control36()
            __parser.AddParsedSubObject(__ctrl21)
            Dim __ctrl22 As TextBox = Me.__BuildControlADDomainLDAP()
            __parser.AddParsedSubObject(__ctrl22)
            Dim __ctrl23 As LiteralControl = Me.__BuildControl__control37()
            __parser.AddParsedSubObject(__ctrl23)
            Dim __ctrl24 As Label = Me.__BuildControlLabel8()
            __parser.AddParsedSubObject(__ctrl24)
            Dim __ctrl25 As LiteralControl = Me.__BuildControl__control38()
            __parser.AddParsedSubObject(__ctrl25)
            Dim __ctrl26 As Label = Me.__BuildControlLabel6()
            __parser.AddParsedSubObject(__ctrl26)
            Dim __ctrl27 As LiteralControl = Me.__BuildControl__control39()
            __parser.AddParsedSubObject(__ctrl27)
            Dim __ctrl28 As TextBox = Me.__BuildControlUserName()
            __parser.AddParsedSubObject(__ctrl28)
            Dim __ctrl29 As LiteralControl = Me.__BuildControl__control40()
            __parser.AddParsedSubObject(__ctrl29)
            Dim __ctrl30 As ImageButton = Me.__BuildControlHelpButton()
            __parser.AddParsedSubObject(__ctrl30)
            Dim __ctrl31 As LiteralControl = Me.__BuildControl__control41()
            __parser.AddParsedSubObject(__ctrl31)
            Dim __ctrl32 As Label = Me.__BuildControlLabel15()
            __parser.AddParsedSubObject(__ctrl32)
            Dim __ctrl33 As LiteralControl = Me.__BuildControl__control42()
            __parser.AddParsedSubObject(__ctrl33)
            Dim __ctrl34 As TextBox = Me.__BuildControlPassword()
            __parser.AddParsedSubObject(__ctrl34)
            Dim __ctrl35 As LiteralControl = Me.__BuildControl__control43()
            __parser.AddParsedSubObject(__ctrl35)
            Dim __ctrl36 As ImageButton = Me.__BuildControlCheckPasswordButton1()
            __parser.AddParsedSubObject(__ctrl36)
            Dim __ctrl37 As LiteralControl = Me.__BuildControl__control44()
            __parser.AddParsedSubObject(__ctrl37)
            Dim __ctrl38 As Label = Me.__BuildControlLabel3()
            __parser.AddParsedSubObject(__ctrl38)
            Dim __ctrl39 As LiteralControl = Me.__BuildControl__control45()
            __parser.AddParsedSubObject(__ctrl39)
            Dim __ctrl40 As TextBox = Me.__BuildControlDomainControllers()
            __parser.AddParsedSubObject(__ctrl40)
            Dim __ctrl41 As LiteralControl = Me.__BuildControl__control46()
            __parser.AddParsedSubObject(__ctrl41)
            Dim __ctrl42 As Label = Me.__BuildControlLabel4()
            __parser.AddParsedSubObject(__ctrl42)
            Dim __ctrl43 As LiteralControl = Me.__BuildControl__control47()
            __parser.AddParsedSubObject(__ctrl43)
            Dim __ctrl44 As TextBox = Me.__BuildControlEventLogPrivUserName()
            __parser.AddParsedSubObject(__ctrl44)
            Dim __ctrl45 As LiteralControl = Me.__BuildControl__control48()
            __parser.AddParsedSubObject(__ctrl45)
            Dim __ctrl46 As Label = Me.__BuildControlLabel16()
            __parser.AddParsedSubObject(__ctrl46)
            Dim __ctrl47 As LiteralControl = Me.__BuildControl__control49()
            __parser.AddParsedSubObject(__ctrl47)
            Dim __ctrl48 As TextBox = Me.__BuildControlEventLogPrivPassword()
            __parser.AddParsedSubObject(__ctrl48)
            Dim __ctrl49 As LiteralControl = Me.__BuildControl__control50()
            __parser.AddParsedSubObject(__ctrl49)
            Dim __ctrl50 As ImageButton = Me.__BuildControlCheckPasswordButton2()
            __parser.AddParsedSubObject(__ctrl50)
            Dim __ctrl51 As LiteralControl = Me.__BuildControl__control51()
            __parser.AddParsedSubObject(__ctrl51)
            ' At this point the page view holds 51 children: 26 literals at the odd positions and
            ' 25 server controls between them. Each control sits between the two literals that
            ' surround it in the markup.
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7233, 12840, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control52() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                            <!-- End of Password Reset Portal Settings Tab -->" & vbCrLf &
                "                        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20073, 106, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRadMultiPage1() As Global.Telerik.Web.UI.RadMultiPage
            Dim __ctrl As Global.Telerik.Web.UI.RadMultiPage = New Global.Telerik.Web.UI.RadMultiPage()
            Me.RadMultiPage1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RadMultiPage1"
            ' The 0 here matches the tab strip's SelectedIndex, so the strip and the multipage
            ' agree on the shown view at first render.
            __ctrl.SelectedIndex = 0
            ' 1230 pixels, two less than the tab strip above and the Save row below.
            __ctrl.Width = New Unit(1230.0R, UnitType.Pixel)
            __ctrl.CssClass = "multiPage"
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control25()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            ' This single page view holds every setting. It has to stay at index 0 to match the
            ' tab strip's only tab.
            Dim __ctrl2 As Global.Telerik.Web.UI.RadPageView = Me.__BuildControlMiscellaneousPage()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control52()
            ' The closing comment literal follows the page view, so the view is the middle child
            ' of the three.
            __parser.AddParsedSubObject(__ctrl3)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7005, 13197, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control53() As LiteralControl
            ' Opens the right-aligned Save row at 1232 pixels, the same width as the tab strip.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                        <div style=""width: 1232px; text-align: right; padding-top: 10px;"">" & vbCrLf &
                "                            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20202, 122, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control54() As LiteralControl
            ' This text becomes the link's Text when it is added to the LinkButton below.
            Dim __ctrl As LiteralControl = New LiteralControl("Save")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20390, 4, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlSaveButton() As LinkButton
            ' CausesValidation is left at its default of True, so the five required-field
            ' validators run in the browser before the save post. On the server their result shows
            ' up only through Page.IsValid, which the click handler has to read itself.
            Dim __ctrl As LinkButton = New LinkButton()
            ' Of the controls that post back, only SaveButton leaves validation on. The help and
            ' check buttons and the tab strip switch it off, and a TextBox's AutoPostBack does not
            ' validate by default.
            Me.SaveButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "SaveButton"
            __ctrl.CssClass = "stLink2"
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control54()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' LinkButton treats a lone literal child specially. Instead of keeping it as a child
            ' control, it copies the literal's text into its Text property, so SaveButton.Text
            ' reads "Save".
            __parser.AddParsedSubObject(__ctrl1)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20324, 87, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control55() As LiteralControl
            ' Closes three divs: the Save row, paddingContainer and innerPageContainer.
            ' outerPageContainer stays open until the end of the form.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                        </div>" & vbCrLf & vbCrLf &
                "                    </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "        ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20411, 96, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlMainPanel() As Global.Telerik.Web.UI.RadAjaxPanel
            ' This panel holds the title, tabs, settings and Save button. Its content is the
            ' region the AJAX panel re-renders in place.
            Dim __ctrl As Global.Telerik.Web.UI.RadAjaxPanel = New Global.Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "MainPanel"
            ' 100% width and height are taken relative to outerPageContainer, which encloses the
            ' panel.
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            __ctrl.Height = New Unit(100.0R, UnitType.Percentage)
            __ctrl.CssClass = "mainPanel"
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control20()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' The first child is the literal that opens the inner divs, so those divs are inside
            ' the panel and are re-rendered with it.
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As Image = Me.__BuildControlImage1()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control21()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As Global.Telerik.Web.UI.RadTabStrip = Me.__BuildControlRadTabStrip1()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control24()
            __parser.AddParsedSubObject(__ctrl5)
            ' The multipage follows the tab strip with only the comment literal between them, and
            ' holds the page view that the strip's tab selects.
            Dim __ctrl6 As Global.Telerik.Web.UI.RadMultiPage = Me.__BuildControlRadMultiPage1()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As LiteralControl = Me.__BuildControl__control53()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As LinkButton = Me.__BuildControlSaveButton()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As LiteralControl = Me.__BuildControl__control55()
            __parser.AddParsedSubObject(__ctrl9)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 5312, 15218, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control56() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20530, 16, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RequiredFieldValidator1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RequiredFieldValidator1"
            ' This must match the text box ID exactly. A validator whose ControlToValidate cannot
            ' be found throws when the page is processed, so renaming a box means renaming it here
            ' too.
            __ctrl.ControlToValidate = "ADDomainNetBIOS"
            ' Display None puts nothing next to the field. The message appears only in the alert
            ' raised by ValidationSummary1.
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "AD Domain NetBIOS Name is a required field"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20546, 210, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control57() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20756, 14, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RequiredFieldValidator2 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RequiredFieldValidator2"
            ' The ID "ADDomainLDAP" must match the box's ID exactly, as for every validator here.
            __ctrl.ControlToValidate = "ADDomainLDAP"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "AD Domain LDAP Query String is a required field"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20770, 212, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control58() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20982, 14, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRequiredFieldValidator3() As RequiredFieldValidator
            Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RequiredFieldValidator3 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RequiredFieldValidator3"
            ' This validator is added third, so in the alert its FQDN message comes after the LDAP
            ' message, although the FQDN box is above the LDAP box on the page.
            __ctrl.ControlToValidate = "FQDN"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "FQDN is a required field"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20996, 181, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control59() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21177, 14, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRequiredFieldValidator4() As RequiredFieldValidator
            Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RequiredFieldValidator4 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RequiredFieldValidator4"
            ' RequiredFieldValidator trims the value before comparing it with an empty initial
            ' value, so a user name of only spaces counts as missing.
            __ctrl.ControlToValidate = "UserName"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "Domain Privileged Account UserName is a required field"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21191, 215, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control60() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21406, 14, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlRequiredFieldValidator5() As RequiredFieldValidator
            Dim __ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            Me.RequiredFieldValidator5 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "RequiredFieldValidator5"
            ' Because the password box is never refilled from the server, this check fails on any
            ' Save posted after a re-render of the box, until the password is entered again.
            __ctrl.ControlToValidate = "Password"
            __ctrl.Display = ValidatorDisplay.None
            __ctrl.ErrorMessage = "Domain Privileged Account Password is a required field"
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21420, 215, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control61() As LiteralControl
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21635, 14, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            ' No ValidationGroup is set on the summary, the validators or the Save link, so all of
            ' them belong to the default group. A click on SaveButton runs all five validators,
            ' and the summary collects every failure.
            Dim __ctrl As ValidationSummary = New ValidationSummary()
            Me.ValidationSummary1 = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ValidationSummary1"
            __ctrl.Height = New Unit(67.0R, UnitType.Pixel)
            ' All failing messages appear together in one browser alert, in the order the
            ' validators were added to the form: NetBIOS name, LDAP string, FQDN, user name, then
            ' password. The on-page summary is off.
            __ctrl.ShowMessageBox = True
            __ctrl.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21649, 120, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control62() As LiteralControl
            ' Closes outerPageContainer. The blank lines before it are only whitespace.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "            " & vbCrLf &
                "            " & vbCrLf &
                "        </div>" & vbCrLf &
                "    ")
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21769, 50, True})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.form1 = __ctrl
            ' A fixed ID gives the form the client id form1.
            __ctrl.ID = "form1"
            ' This is the page's only server form, so every posting control has to sit inside it.
            ' The style sheet manager, script manager and AJAX manager come before MainPanel,
            ' whose controls rely on them.
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control9()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As Global.Telerik.Web.UI.RadStyleSheetManager = Me.__BuildControlRadStyleSheetManager1()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control10()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As Global.Telerik.Web.UI.RadScriptManager = Me.__BuildControlRadScriptManager1()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control11()
            __parser.AddParsedSubObject(__ctrl5)
            Dim __ctrl6 As Global.Telerik.Web.UI.RadAjaxManager = Me.__BuildControlRadAjaxManager1()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As LiteralControl = Me.__BuildControl__control19()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As Global.Telerik.Web.UI.RadAjaxPanel = Me.__BuildControlMainPanel()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As LiteralControl = Me.__BuildControl__control56()
            __parser.AddParsedSubObject(__ctrl9)
            ' The validators sit in the form after MainPanel, so they are not among the controls
            ' the AJAX panel re-renders in place.
            Dim __ctrl10 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator1()
            __parser.AddParsedSubObject(__ctrl10)
            Dim __ctrl11 As LiteralControl = Me.__BuildControl__control57()
            __parser.AddParsedSubObject(__ctrl11)
            Dim __ctrl12 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator2()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As LiteralControl = Me.__BuildControl__control58()
            __parser.AddParsedSubObject(__ctrl13)
            Dim __ctrl14 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator3()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As LiteralControl = Me.__BuildControl__control59()
            __parser.AddParsedSubObject(__ctrl15)
            Dim __ctrl16 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator4()
            __parser.AddParsedSubObject(__ctrl16)
            Dim __ctrl17 As LiteralControl = Me.__BuildControl__control60()
            __parser.AddParsedSubObject(__ctrl17)
            Dim __ctrl18 As RequiredFieldValidator = Me.__BuildControlRequiredFieldValidator5()
            __parser.AddParsedSubObject(__ctrl18)
            Dim __ctrl19 As LiteralControl = Me.__BuildControl__control61()
            __parser.AddParsedSubObject(__ctrl19)
            Dim __ctrl20 As ValidationSummary = Me.__BuildControlValidationSummary1()
            __parser.AddParsedSubObject(__ctrl20)
            Dim __ctrl21 As LiteralControl = Me.__BuildControl__control62()
            __parser.AddParsedSubObject(__ctrl21)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 4198, 17628, False})
            Return __ctrl
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Function __BuildControl__control63() As LiteralControl
            ' Closes the body and html elements that the first two body and page literals opened.
            Dim __ctrl As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21826, 20, True})
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the page in render order: a leading literal with the doctype, the head, the body
        ''' opening, the form, and the closing tags.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub __BuildControlTree(ByVal __ctrl As admin_passwordresetportal_setupwizard_aspx)
            ' View state for this page is always encrypted, whatever the individual controls
            ' request. This is set on the page itself before any child control is added to the
            ' tree.
            __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
            ' Culture is initialized before any control is built, so whatever culture is set there
            ' is in effect while control properties are assigned below.
            Me.InitializeCulture()
            ' The doctype literal is built first, so it becomes the page's first child and renders
            ' before anything else.
            Dim __ctrl1 As LiteralControl = Me.__BuildControl__control2()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            ' Each child is attached through the page's own AddParsedSubObject. The page ends up
            ' with five children: the doctype literal, the head, the body literal, the form and
            ' the closing literal.
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlHead = Me.__BuildControlHead1()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As LiteralControl = Me.__BuildControl__control8()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As HtmlForm = Me.__BuildControlform1()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As LiteralControl = Me.__BuildControl__control63()
            __parser.AddParsedSubObject(__ctrl5)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub FrameworkInitialize()
            ' ProcessRequest calls FrameworkInitialize once for each page instance, so the control
            ' tree is built fresh on every request and no control object is shared between
            ' requests.
            MyBase.FrameworkInitialize()
            ' The whole control tree is created here, after the base initialization and before
            ' Init fires. From Init onward the code-behind can rely on every control field, such
            ' as UserName, Password and SaveButton, being set.
            Me.__BuildControlTree(Me)
            ' Registers the two file paths gathered in the constructor against this page instance.
            Me.AddWrappedFileDependencies(__fileDependencies)
        End Sub

        ' Mono indents the line break that opens a multi-line TextBox by the nesting of its panels,
        ' so the box would gain tabs at each postback. An empty indent writes it as IIS does.
        Protected Overrides Function CreateHtmlTextWriter(ByVal tw As Global.System.IO.TextWriter) As HtmlTextWriter
            ' Passing String.Empty as the tab string replaces the writer's default tab, so
            ' indentation writes nothing at any nesting depth.
            Return New HtmlTextWriter(tw, String.Empty)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' ASP.NET mixes this value into view-state validation, so view state saved by a page
            ' type with a different hash fails to validate here.
            Return 376654346
        End Function

        ''' <summary>
        ''' The class implements IRequiresSessionState, so ASP.NET acquires read-write session state
        ''' before this runs. Handlers in the code-behind may use Session, and requests from the
        ''' same session wait for one another.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
            ' Hands the request straight to the base page, which runs the full page life cycle.
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
