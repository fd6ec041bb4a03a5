' Stand-in for Telerik UI for ASP.NET AJAX (Telerik.Web.UI), a commercial control suite that no
' registry here serves. It holds only the types and members that the setup wizard's page files
' use, and does their work with plain Web Forms controls. AJAX partial updates are not rebuilt:
' the controls that the AJAX manager would update in place post back the whole page instead.

Namespace Telerik.Web.UI

    ' The real code block keeps code expressions working inside markup that AJAX updates. Here it
    ' only renders its children, as every plain control does.
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ' The page links its own style sheet, so this manager has nothing to combine and renders
    ' nothing.
    Public Class RadStyleSheetManager
        Inherits Control
    End Class

    ' The page calls ScriptManager.RegisterStartupScript and sets AsyncPostBackTimeout, which the
    ' plain ScriptManager already does.
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadAjaxManager
        Inherits Control
        Implements IAttributeAccessor

        Private ReadOnly _attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ' The settings are kept for the page to fill, but no partial update reads them: the
        ' controls they name post back the whole page.
        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

        ' Shows the message in a browser alert once the returned page loads.
        Public Sub Alert(ByVal message As String)
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), ClientID & "_Alert", "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub

        Public Function GetAttribute(ByVal key As String) As String Implements IAttributeAccessor.GetAttribute
            Dim value As String = Nothing
            _attributes.TryGetValue(key, value)
            Return value
        End Function

        Public Sub SetAttribute(ByVal key As String, ByVal value As String) Implements IAttributeAccessor.SetAttribute
            _attributes(key) = value
        End Sub

    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String = ""
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String = ""
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    Public Class AjaxSettingsCollection
        Inherits Collection(Of AjaxSetting)
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits Collection(Of AjaxUpdatedControl)
    End Class

    ' A plain panel: a div holding its children. The page's own ids pass through unchanged,
    ' because none of these containers is a naming container.
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadPageView
        Inherits Panel
    End Class

    ' Shows only the page view at SelectedIndex. The other page views stay in the control tree, so
    ' their fields still take part in postbacks.
    Public Class RadMultiPage
        Inherits Panel

        Public Property SelectedIndex As Integer

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim viewIndex As Integer = 0
            For Each child As Control In Controls
                If TypeOf child Is RadPageView Then
                    If viewIndex = SelectedIndex Then child.RenderControl(writer)
                    viewIndex += 1
                Else
                    child.RenderControl(writer)
                End If
            Next
        End Sub

    End Class

    Public Enum TabStripOrientation
        HorizontalTop
    End Enum

    Public Class RadTab
        Inherits Control

        Public Property Text As String = ""
    End Class

    Public Class RadTabCollection
        Inherits Collection(Of RadTab)
    End Class

    ' Shows its tabs' Text as a list, the selected tab marked with the class rtsSelected. Only
    ' one tab is ever given, so switching tabs is not rebuilt.
    Public Class RadTabStrip
        Inherits Panel

        Public Property Orientation As TabStripOrientation
        Public Property SelectedIndex As Integer
        Public Property MultiPageID As String = ""
        Public Property Skin As String = ""
        Public Property CausesValidation As Boolean = True
        Public ReadOnly Property Tabs As New RadTabCollection

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsUL")
            writer.RenderBeginTag(HtmlTextWriterTag.Ul)
            For tabIndex As Integer = 0 To Tabs.Count - 1
                If tabIndex = SelectedIndex Then writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsSelected")
                writer.RenderBeginTag(HtmlTextWriterTag.Li)
                writer.WriteEncodedText(Tabs(tabIndex).Text)
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End Sub

    End Class

End Namespace
