' Stand-in for the vendor's Telerik.Web.UI control library, which no package registry here serves.
' It holds only the members that the editor page calls, and does their work with plain HTML, form
' posts and a little script: no AJAX, so every postback is a full one.
Imports System.Collections.Specialized
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.Web.UI

    ''' <summary>Base of the controls that render as a block of their own.</summary>
    Public Class RadWebControl
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub
    End Class

    Public Class RadDataBoundControl
        Inherits RadWebControl

        ''' <summary>
        ''' Stored but never read here, so it changes nothing on the page; in Telerik the skin picks
        ''' the control's visual theme.
        ''' </summary>
        Public Property Skin As String
    End Class

    Public Class ControlItemContainer
        Inherits RadDataBoundControl

        ''' <summary>
        ''' Nothing in this stub reads this, so its controls' postbacks never run page validation,
        ''' unlike Telerik's, which validate on postback while it is True.
        ''' </summary>
        Public Property CausesValidation As Boolean = True
    End Class

    ''' <summary>Renders its children, including the page's code blocks.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadAjaxPanel
        Inherits RadWebControl
    End Class

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits List(Of AjaxUpdatedControl)
    End Class

    ''' <summary>Kept but inert: full postbacks give the same results as the partial updates.</summary>
    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
    End Class

    Public Class AjaxSettingsCollection
        Inherits List(Of AjaxSetting)
    End Class

    Public Class RadAjaxManager
        Inherits RadWebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

        ''' <summary>Shows the message in a browser alert once the page has loaded.</summary>
        Public Sub Alert(ByVal message As String)
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), message, "alert(""" & HttpUtility.JavaScriptStringEncode(message) & """);", True)
        End Sub

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        End Sub
    End Class

    ''' <summary>A submit button that raises Click on the server.</summary>
    Public Class RadButton
        Inherits RadWebControl
        Implements IPostBackEventHandler

        Public Property Text As String
        Public Event Click As EventHandler

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Input
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "submit")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, Text)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Public Sub RaisePostBackEvent(ByVal eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Enum RadComboBoxFilter
        None
        Contains
        StartsWith
    End Enum

    Public Class RadComboBoxItem
        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ImageUrl As String = ""
        Public Property Selected As Boolean
        Public ReadOnly Property Font As FontInfo = New Style().Font
    End Class

    Public Class RadComboBoxItemCollection
        Inherits List(Of RadComboBoxItem)
    End Class

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' A select list whose items and selection are kept in view state. With AutoPostBack a change
    ''' posts the form, and SelectedIndexChanged is raised when the posted value picks another item.
    ''' </summary>
    Public Class RadComboBox
        Inherits ControlItemContainer
        Implements IPostBackDataHandler

        Public ReadOnly Property Items As New RadComboBoxItemCollection
        Public Property AutoPostBack As Boolean
        ''' <summary>
        ''' MaxHeight, DropDownWidth, NoWrap, Filter, AllowCustomText, MarkFirstMatch and
        ''' OnClientFocus are stored but not rendered. The list is a plain select, so typing neither
        ''' filters nor marks items, no text outside the items can be entered, and no client focus
        ''' handler runs, all of which Telerik's combo box does with these set.
        ''' </summary>
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
        Public Property OnClientFocus As String

        Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As RadComboBoxSelectedIndexChangedEventArgs)

        ''' <summary>The selected item, or the first one when none was chosen.</summary>
        Public ReadOnly Property SelectedItem As RadComboBoxItem
            Get
                If Items.Count = 0 Then Return Nothing
                Return If(Items.Find(Function(item) item.Selected), Items(0))
            End Get
        End Property

        ''' <summary>Selects the first item with this value; an unknown value leaves the selection.</summary>
        Public Property SelectedValue As String
            Get
                Return If(SelectedItem Is Nothing, "", SelectedItem.Value)
            End Get
            Set(ByVal value As String)
                Dim match As RadComboBoxItem = Items.Find(Function(item) item.Value = value)
                If match IsNot Nothing Then
                    Items.ForEach(Sub(item) item.Selected = False)
                    match.Selected = True
                End If
            End Set
        End Property

        ''' <summary>Selects the item at this index; -1 leaves none chosen.</summary>
        Public WriteOnly Property SelectedIndex As Integer
            Set(ByVal value As Integer)
                ' Write-only in this stub, whereas Telerik's SelectedIndex can also be read.
                Items.ForEach(Sub(item) item.Selected = False)
                If value >= 0 Then Items(value).Selected = True
            End Set
        End Property

        ''' <summary>The index of the first item with this text, or -1.</summary>
        Public Function FindItemIndexByText(ByVal text As String) As Integer
            Return Items.FindIndex(Function(item) item.Text = text)
        End Function

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Select
            End Get
        End Property

        Protected Overrides Function SaveViewState() As Object
            Dim state As New List(Of String)
            For Each item As RadComboBoxItem In Items
                state.AddRange({item.Text, item.Value, item.ImageUrl, item.Selected.ToString(), item.Font.Italic.ToString()})
            Next
            Return New Pair(MyBase.SaveViewState(), state.ToArray())
        End Function

        Protected Overrides Sub LoadViewState(ByVal savedState As Object)
            Dim state As Pair = CType(savedState, Pair)
            MyBase.LoadViewState(state.First)
            Dim fields() As String = CType(state.Second, String())
            Items.Clear()
            For i As Integer = 0 To fields.Length - 1 Step 5
                Dim item As New RadComboBoxItem With {.Text = fields(i), .Value = fields(i + 1), .ImageUrl = fields(i + 2), .Selected = Boolean.Parse(fields(i + 3))}
                item.Font.Italic = Boolean.Parse(fields(i + 4))
                Items.Add(item)
            Next
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim before As RadComboBoxItem = SelectedItem
            SelectedValue = postCollection(postDataKey)
            Return SelectedItem IsNot before
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs())
        End Sub

        ''' <summary>The selected item's image stands before the list.</summary>
        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            If SelectedItem IsNot Nothing AndAlso SelectedItem.ImageUrl <> "" Then
                writer.AddAttribute(HtmlTextWriterAttribute.Src, ResolveUrl(SelectedItem.ImageUrl))
                writer.AddAttribute(HtmlTextWriterAttribute.Alt, "")
                writer.RenderBeginTag(HtmlTextWriterTag.Img)
                writer.RenderEndTag()
            End If
            MyBase.Render(writer)
        End Sub

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If AutoPostBack Then
                writer.AddAttribute(HtmlTextWriterAttribute.Onchange, Page.ClientScript.GetPostBackEventReference(Me, ""))
            End If
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each item As RadComboBoxItem In Items
                writer.AddAttribute(HtmlTextWriterAttribute.Value, item.Value)
                If item Is SelectedItem Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                If item.Font.Italic Then writer.AddStyleAttribute(HtmlTextWriterStyle.FontStyle, "italic")
                writer.RenderBeginTag(HtmlTextWriterTag.Option)
                writer.WriteEncodedText(item.Text)
                writer.RenderEndTag()
            Next
        End Sub
    End Class

    Public Enum TabStripOrientation
        HorizontalTopToBottom
    End Enum

    Public Class RadTab
        Inherits Control

        Public Property Text As String
    End Class

    Public Class RadTabCollection
        Inherits List(Of RadTab)
    End Class

    Public Class RadPageView
        Inherits RadWebControl
    End Class

    ''' <summary>Shows the page view at SelectedIndex; the others stay in the form, hidden.</summary>
    Public Class RadMultiPage
        Inherits RadWebControl

        Public Property SelectedIndex As Integer

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim index As Integer = 0
            For Each child As Control In Controls
                If TypeOf child Is RadPageView Then
                    If index <> SelectedIndex Then CType(child, RadPageView).Style("display") = "none"
                    index += 1
                End If
                child.RenderControl(writer)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Tabs that switch the page views of the multipage named by MultiPageID in the browser. The
    ''' chosen tab travels in a hidden field, so it stays chosen across postbacks.
    ''' </summary>
    Public Class RadTabStrip
        Inherits ControlItemContainer
        Implements IPostBackDataHandler

        ''' <summary>
        ''' Stored but ignored when rendering: the tabs always come out as one row of inline links.
        ''' Telerik also lays them out bottom-up or down either side according to this value.
        ''' </summary>
        Public Property Orientation As TabStripOrientation
        Public Property SelectedIndex As Integer
        Public Property MultiPageID As String
        Public ReadOnly Property Tabs As New RadTabCollection

        Private ReadOnly Property MultiPage As RadMultiPage
            Get
                Return CType(NamingContainer.FindControl(MultiPageID), RadMultiPage)
            End Get
        End Property

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            SelectedIndex = Integer.Parse(postCollection(postDataKey))
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            MultiPage.SelectedIndex = SelectedIndex
            Page.ClientScript.RegisterClientScriptBlock(GetType(RadTabStrip), "select",
                "function RadTabStrip_Select(stripId, index, viewIds) {" &
                " document.getElementById(stripId + '_SelectedIndex').value = index;" &
                " var views = viewIds.split(','), tabs = document.getElementById(stripId).getElementsByTagName('a');" &
                " for (var i = 0; i < views.length; i++) {" &
                " document.getElementById(views[i]).style.display = i == index ? '' : 'none';" &
                " tabs[i].style.fontWeight = i == index ? 'bold' : 'normal'; }" &
                " return false; }", True)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            Dim viewIds As New List(Of String)
            For Each child As Control In MultiPage.Controls
                If TypeOf child Is RadPageView Then viewIds.Add(child.ClientID)
            Next

            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID & "_SelectedIndex")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, SelectedIndex.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()

            For i As Integer = 0 To Tabs.Count - 1
                writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, String.Format("return RadTabStrip_Select('{0}', {1}, '{2}');", ClientID, i, String.Join(",", viewIds)))
                writer.AddStyleAttribute("display", "inline-block")
                writer.AddStyleAttribute("padding", "4px 12px")
                writer.AddStyleAttribute("border", "1px solid #ccc")
                writer.AddStyleAttribute(HtmlTextWriterStyle.FontWeight, If(i = SelectedIndex, "bold", "normal"))
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                writer.WriteEncodedText(Tabs(i).Text)
                writer.RenderEndTag()
            Next
        End Sub
    End Class

End Namespace
