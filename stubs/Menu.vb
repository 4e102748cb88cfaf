' Stand-in for the Telerik UI for ASP.NET AJAX library, which is commercial and served by no registry.
' RadMenu and its items, as the page calls them: rendered as nested lists; an item whose PostBack
' is not False posts the page back and raises ItemClick with that item.
Imports System.Collections.Generic

Namespace Telerik.Web.UI

    Public Enum ExpandDirection
        Auto
        Up
        Down
        Left
        Right
    End Enum

    Public Enum AnimationType
        None
        OutQuint
    End Enum

    Public Class AnimationSettings
        Public Property Type As AnimationType
        Public Property Duration As Integer
    End Class

    Public Class MenuItemGroupSettings
        Public Property ExpandDirection As ExpandDirection
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
    End Class

    Public Class RadMenuEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As RadMenuItem

        Public Sub New(item As RadMenuItem)
            Me.Item = item
        End Sub
    End Class

    Public Class RadMenuItemCollection
        Inherits List(Of RadMenuItem)
    End Class

    Public Class RadMenuItem
        Inherits WebControl
        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ImageUrl As String = ""
        Public Property HoveredImageUrl As String
        Public Property ExpandedImageUrl As String
        Public Property FocusedCssClass As String
        Public Property PostBack As Boolean = True
        Public ReadOnly Property GroupSettings As New MenuItemGroupSettings()
        Public ReadOnly Property Items As New RadMenuItemCollection()
    End Class

    Public Class RadMenu
        Inherits WebControl
        Implements IPostBackEventHandler

        Public Event ItemClick(sender As Object, e As RadMenuEventArgs)

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property Skin As String
        Public Property EnableScreenBoundaryDetection As Boolean
        ''' <summary>
        ''' The handler named here is never rendered or called in this stub, unlike Telerik's
        ''' RadMenu, which runs it in the browser before an item click and lets it cancel that
        ''' click.
        ''' </summary>
        Public Property OnClientItemClicking As String
        Public Property ClickToOpen As Boolean
        Public ReadOnly Property DefaultGroupSettings As New MenuItemGroupSettings()
        Public ReadOnly Property ExpandAnimation As New AnimationSettings()
        Public ReadOnly Property CollapseAnimation As New AnimationSettings()
        Public ReadOnly Property Items As New RadMenuItemCollection()

        ' The argument is the item's path of indexes, such as "0:3" for the fourth child of the first item.
        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim items As RadMenuItemCollection = Me.Items
            Dim item As RadMenuItem = Nothing
            For Each index As String In eventArgument.Split(":"c)
                item = items(Integer.Parse(index))
                items = item.Items
            Next
            If item.PostBack Then RaiseEvent ItemClick(Me, New RadMenuEventArgs(item))
        End Sub

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, Trim("RadMenu RadMenu_" & Skin & " " & CssClass))
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            RenderItems(writer, Items, "")
        End Sub

        Private Sub RenderItems(writer As HtmlTextWriter, items As RadMenuItemCollection, path As String)
            writer.RenderBeginTag(HtmlTextWriterTag.Ul)
            For i As Integer = 0 To items.Count - 1
                Dim item As RadMenuItem = items(i)
                If Not item.Visible Then Continue For
                Dim itemPath As String = path & i
                item.Attributes.AddAttributes(writer)
                writer.RenderBeginTag(HtmlTextWriterTag.Li)
                writer.AddAttribute(HtmlTextWriterAttribute.Href, If(item.PostBack, Page.ClientScript.GetPostBackClientHyperlink(Me, itemPath), "#"))
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                If item.ImageUrl <> "" Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Src, ResolveClientUrl(item.ImageUrl))
                    writer.AddAttribute(HtmlTextWriterAttribute.Alt, "")
                    writer.RenderBeginTag(HtmlTextWriterTag.Img)
                    writer.RenderEndTag()
                End If
                writer.WriteEncodedText(item.Text)
                writer.RenderEndTag()
                ' Child groups render open inside their parent item, with no hover or ClickToOpen
                ' behaviour and no animation, unlike Telerik's menu, which shows a group only
                ' while its parent item is expanded.
                If item.Items.Count > 0 Then RenderItems(writer, item.Items, itemPath & ":")
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
