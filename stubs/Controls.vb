' Stand-in for the Telerik UI for ASP.NET AJAX library, which is commercial and served by no registry.
' The text box, dock, AJAX, script, tooltip and filter controls, as the page calls them: plain
' server-side containers that render their contents; every postback is a full one.
Imports System.Collections.Generic

Namespace Telerik.Web
    Public NotInheritable Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, resourceName As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, resourceName)
        End Function
    End Class
End Namespace

Namespace Telerik.Web.UI.Dock
    Public Enum DefaultCommands
        None
        All
    End Enum
End Namespace

Namespace Telerik.Web.UI

    Public Enum RenderMode
        Classic
        Native
    End Enum

    Public Enum DockMode
        [Default]
        Floating
        Docked
    End Enum

    Public Enum DockHandle
        None
        TitleBar
        Grip
    End Enum

    Public Enum ToolTipRelativeDisplay
        Mouse
        Element
        BrowserWindow
    End Enum

    Public Enum ToolTipPosition
        BottomCenter
        TopCenter
    End Enum

    Public Class InputClientEvents
        Public Property OnValueChanged As String
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Public Property Skin As String
        ''' <summary>
        ''' ClientEvents is stored but never rendered, so the OnValueChanged client handler never
        ''' runs in this stub, unlike Telerik's RadTextBox, which calls it in the browser when the
        ''' value changes.
        ''' </summary>
        Public ReadOnly Property ClientEvents As New InputClientEvents()
    End Class

    Public Class RadDockLayout
        Inherits WebControl
        Public Property Skin As String
        Public Property RenderingMode As RenderMode
    End Class

    <ParseChildren(False), PersistChildren(True)>
    Public Class RadDockZone
        Inherits WebControl
        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub
        Public Property Orientation As Orientation
    End Class

    Public Class RadDock
        Inherits WebControl
        Implements INamingContainer

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        <TemplateInstance(TemplateInstance.Single)>
        Public Property ContentTemplate As ITemplate
        Public Property Title As String = ""
        Public Property DockMode As DockMode
        Public Property DockHandle As DockHandle
        Public Property DefaultCommands As Dock.DefaultCommands
        <ComponentModel.TypeConverter(GetType(StringArrayConverter))>
        Public Property AllowedZones As String()

        Protected Overrides Sub OnInit(e As EventArgs)
            If ContentTemplate IsNot Nothing Then ContentTemplate.InstantiateIn(Me)
            MyBase.OnInit(e)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.Write("<div class=""rdTitleBar""><em>" & HttpUtility.HtmlEncode(Title) & "</em></div><div class=""rdContent"">")
            MyBase.RenderContents(writer)
            writer.Write("</div>")
        End Sub
    End Class

    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits List(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxSettingsCollection
        Inherits List(Of AjaxSetting)
    End Class

    Public Class RadAjaxManager
        Inherits WebControl
        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadScriptManager
        Inherits Control
        Public Property AsyncPostBackTimeout As Integer
    End Class

    ''' <summary>
    ''' TargetControlID, Position and Sticky are ignored and the contents render as an always
    ''' visible div, unlike Telerik's RadToolTip, which stays hidden until it is shown over its
    ''' target.
    ''' </summary>
    Public Class RadToolTip
        Inherits WebControl
        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub
        Public Property TargetControlID As String
        Public Property RelativeTo As ToolTipRelativeDisplay
        Public Property Position As ToolTipPosition
        Public Property Skin As String
        Public Property Sticky As Boolean
    End Class

    Public Class RadFilter
        Inherits WebControl
        Public Property FilterContainerID As String
    End Class

End Namespace
