Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <CompilerGlobalScope()>
    Public Class admin_privilegedaccounts_edit_aspx
        Inherits Global.admin_privilegedaccounts_edit

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/admin/privilegedaccounts/edit.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/privilegedaccounts/edit.aspx"
                dependencies(1) = "~/admin/privilegedaccounts/edit.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 230, 68, True})
            Return ctrl
        End Function

        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
            Dim helperType As Type = Type.GetType("Microsoft.WebTools.BrowserLink.Runtime.WebForms.TraceHelpers, Microsoft.WebTools.BrowserLink.Tracing, Version=16.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_BeginRenderTracing(ByVal parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(ByVal parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 334, 81, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-3.4.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8806.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 415, 171, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 586, 15, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            Dim ctrl As New Literal()
            Me.litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 603, 43, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            Dim ctrl As New Telerik.Web.UI.RadCodeBlock()
            Me.RadCodeBlock1 = ctrl
            DirectCast(ctrl, Control).ID = "RadCodeBlock1"
            DirectCast(ctrl, Control).SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 648, 2075, False})
            Return ctrl
        End Function

        Private Sub __RenderRadCodeBlock1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/privilegedaccounts/edit.aspx", 704, 317, True})
            Me.WriteUTF8ResourceString(__w, 0, 72, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/privilegedaccounts/edit.aspx", 1021, 25, False})
            __w.Write(Me.Description.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/privilegedaccounts/edit.aspx", 1046, 1654, True})
            Me.WriteUTF8ResourceString(__w, 72, 1209, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Me.Head1 = ctrl
            ctrl.ID = "Head1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControllitHead())
            parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock1())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 298, 2434, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2732, 14, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2778, 7, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim ctrl As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = ctrl
            DirectCast(ctrl, Control).ID = "RadScriptManager1"
            DirectCast(ctrl, ScriptManager).AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2785, 119, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2904, 7, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "CheckPasswordButton"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control12())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "CheckPasswordButton"
            Me.__BuildControl__control11(ctrl.UpdatedControls)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "PasswordsComboBox"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control15())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "PasswordsComboBox"
            Me.__BuildControl__control14(ctrl.UpdatedControls)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "UserName"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "PasswordsComboBox"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control18())
            __ctrl.Add(Me.__BuildControl__control19())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "UserName"
            Me.__BuildControl__control17(ctrl.UpdatedControls)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As Telerik.Web.UI.AjaxUpdatedControl
            Dim ctrl As New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "MainPanel"
            ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            __ctrl.Add(Me.__BuildControl__control22())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As New Telerik.Web.UI.AjaxSetting()
            ctrl.AjaxControlID = "SaveButton"
            Me.__BuildControl__control21(ctrl.UpdatedControls)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            __ctrl.Add(Me.__BuildControl__control10())
            __ctrl.Add(Me.__BuildControl__control13())
            __ctrl.Add(Me.__BuildControl__control16())
            __ctrl.Add(Me.__BuildControl__control20())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ctrl As New Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "RadAjaxManager1"
            CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__BuildControl__control9(ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2911, 1395, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4306, 72, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4478, 189, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As Image
            Dim ctrl As New Image()
            Me.Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ctrl.ImageUrl = "~/images/black-privileged-accounts-16.png"
            ctrl.ImageAlign = ImageAlign.Baseline
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 7px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4667, 142, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            Dim ctrl As New LiteralControl("Edit Privileged Account Details</div> " & vbCrLf & "         <div class=""line"" style=""width: 310px;""></div>  " & vbCrLf & vbCrLf & "             Please update details as appropriate below for the Privileged Account Details.<br /><br />" & vbCrLf & "            <strong>Note: </strong>If no permissions are applied to this account, then it cannot be used to perform any Account Discovery or Password Resets." & vbCrLf & "            <br /><br />" & vbCrLf & vbCrLf & "        <table>" & vbCrLf & "                <tr><td style=""padding-left: 3px;"">" & vbCrLf & "                         " & vbCrLf & "                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4809, 506, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As Telerik.Web.UI.RadTab
            Dim ctrl As New Telerik.Web.UI.RadTab()
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            ctrl.Text = "Privileged Account Credentials"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5563, 71, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As Telerik.Web.UI.RadTab
            Dim ctrl As New Telerik.Web.UI.RadTab()
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            ctrl.Text = "Public Key Authentication"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5668, 66, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As Telerik.Web.UI.RadTabCollection)
            __ctrl.Add(Me.__BuildControl__control27())
            __ctrl.Add(Me.__BuildControl__control28())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
            Dim ctrl As New Telerik.Web.UI.RadTabStrip()
            Me.RadTabStrip1 = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "RadTabStrip1"
            ctrl.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTopToBottom
            ctrl.SelectedIndex = 0
            ctrl.MultiPageID = "RadMultiPage1"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Skin = "Metro"
            ctrl.CausesValidation = False
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Width = New Unit(762.0, UnitType.Pixel)
            Me.__BuildControl__control26(ctrl.Tabs)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5315, 504, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf & "                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5819, 148, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                        <!-- Beginning of Privileged User Account Tab -->" & vbCrLf & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6074, 109, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                <div style=""padding: 10px;"">" & vbCrLf & "                                   <table style=""border: 0px; padding: 0px;"">" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td style=""height: 35px; width: 120px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6250, 273, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As Label
            Dim ctrl As New Label()
            Me.Label2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label2"
            ctrl.Text = "Description:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6523, 70, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            Dim ctrl As New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""height: 35px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6593, 159, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDescription() As TextBox
            Dim ctrl As New TextBox()
            Me.Description = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Description"
            ctrl.Width = New Unit(476.0, UnitType.Pixel)
            ctrl.MaxLength = 200
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6752, 89, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                         <tr>" & vbCrLf & "                                            <td style=""height: 35px; width: 120px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6841, 252, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As New Label()
            Me.Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            ctrl.Text = "UserName:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7093, 67, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim ctrl As New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""height: 55px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7160, 180, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlUserName() As TextBox
            Dim ctrl As New TextBox()
            Me.UserName = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "UserName"
            ctrl.Width = New Unit(476.0, UnitType.Pixel)
            ctrl.MaxLength = 100
            ctrl.AutoPostBack = True
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7340, 106, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim ctrl As New LiteralControl("<br />" & vbCrLf & "                                               For Active Directory Accounts, specify the format of domain\userid." & vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td style=""height: 25px; width: 120px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7446, 373, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel11() As Label
            Dim ctrl As New Label()
            Me.Label11 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label11"
            ctrl.Text = "Site Location:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7819, 73, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td style=""height: 25px; vertical-align: top;"">" & vbCrLf & "                                                 ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7892, 195, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSites() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            Me.Sites = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "Sites"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Skin = "Metro"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Width = New Unit(480.0, UnitType.Pixel)
            ctrl.MaxHeight = New Unit(300.0, UnitType.Pixel)
            ctrl.DropDownWidth = New Unit(480.0, UnitType.Pixel)
            ctrl.AutoPostBack = True
            DirectCast(ctrl, Telerik.Web.UI.ControlItemContainer).CausesValidation = False
            ctrl.NoWrap = True
            ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ctrl.AllowCustomText = False
            ctrl.MarkFirstMatch = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8087, 427, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td style=""height: 35px; width: 120px; vertical-align: top; padding-top: 7px;"">Account Type:</td>" & vbCrLf & "                                            <td style=""height: 35px; vertical-align: top; padding-top: 5px;"">" & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8514, 448, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAccountTypes() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            Me.AccountTypes = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "AccountTypes"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Skin = "Metro"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Width = New Unit(480.0, UnitType.Pixel)
            ctrl.AutoPostBack = True
            ctrl.MaxHeight = New Unit(220.0, UnitType.Pixel)
            DirectCast(ctrl, Telerik.Web.UI.ControlItemContainer).CausesValidation = False
            ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ctrl.AllowCustomText = False
            ctrl.MarkFirstMatch = False
            ctrl.OnClientFocus = "OnClientFocus"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8962, 257, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        </table>" & vbCrLf & "                                        " & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9219, 228, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel7() As Label
            Dim ctrl As New Label()
            Me.Label7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label7"
            ctrl.Text = "Password:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9675, 67, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9742, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 25px; width: 120px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel7())
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9635, 158, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9865, 50, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel14() As Label
            Dim ctrl As New Label()
            Me.Label14 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label14"
            ctrl.ForeColor = System.Drawing.Color.Red
            ctrl.Text = "Password saved to database"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9915, 101, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As LiteralControl
            Dim ctrl As New LiteralControl(" &nbsp;                                            " & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10016, 101, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCheckPasswordButton2() As ImageButton
            Dim ctrl As New ImageButton()
            Me.CheckPasswordButton2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CheckPasswordButton2"
            ctrl.ImageUrl = "~/images/red-heartbeat-16.png"
            ctrl.ToolTip = "Check the password stored in Passwordstate matches what's stored in Active Directory"
            ctrl.TabIndex = 101
            ctrl.CausesValidation = False
            ctrl.OnClientClick = "ShowADCheckImage2();"
            ctrl.ImageAlign = ImageAlign.AbsMiddle
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10117, 296, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As LiteralControl
            Dim ctrl As New LiteralControl("&nbsp;" & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10413, 56, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlResetPasswordButton() As Telerik.Web.UI.RadButton
            Dim ctrl As New Telerik.Web.UI.RadButton()
            Me.ResetPasswordButton = ctrl
            DirectCast(ctrl, Telerik.Web.UI.RadWebControl).SkinID = "Metro"
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "ResetPasswordButton"
            ctrl.Text = "Reset"
            ctrl.ToolTip = "Click to to show password fields so you can reset the password value if required"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -2px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10469, 224, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10693, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 25px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control45())
            parser.AddParsedSubObject(Me.__BuildControlLabel14())
            parser.AddParsedSubObject(Me.__BuildControl__control46())
            parser.AddParsedSubObject(Me.__BuildControlCheckPasswordButton2())
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            parser.AddParsedSubObject(Me.__BuildControlResetPasswordButton())
            parser.AddParsedSubObject(Me.__BuildControl__control48())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9839, 905, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control42())
            __ctrl.Add(Me.__BuildControl__control44())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control41(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9585, 1206, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As HtmlTableRowCollection)
            __ctrl.Add(Me.__BuildControl__control40())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordsHidden() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.PasswordsHidden = ctrl
            ctrl.ID = "PasswordsHidden"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: 0px; padding: 0px; margin-top: -8px;")
            Me.__BuildControl__control39(ctrl.Rows)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9447, 1390, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10837, 40, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel3() As Label
            Dim ctrl As New Label()
            Me.Label3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label3"
            ctrl.Text = "Password:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11088, 67, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11155, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px; width: 120px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel3())
            parser.AddParsedSubObject(Me.__BuildControl__control54())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11048, 158, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPassword() As TextBox
            Dim ctrl As New TextBox()
            Me.Password = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Password"
            ctrl.Width = New Unit(476.0, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.Password
            ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11278, 137, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                             ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11415, 47, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVisibilityButton() As ImageButton
            Dim ctrl As New ImageButton()
            Me.VisibilityButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "VisibilityButton"
            ctrl.ImageUrl = "~/images/zoomin.png"
            ctrl.ImageAlign = ImageAlign.AbsMiddle
            ctrl.ToolTip = "Click to toggle password visibility"
            ctrl.TabIndex = 101
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11462, 196, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As LiteralControl
            Dim ctrl As New LiteralControl("&nbsp;" & vbCrLf & "                                             ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11658, 53, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCheckPasswordButton() As ImageButton
            Dim ctrl As New ImageButton()
            Me.CheckPasswordButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CheckPasswordButton"
            ctrl.ImageUrl = "~/images/red-heartbeat-16.png"
            ctrl.ToolTip = "Check the password stored in Passwordstate matches what's stored in Active Directory"
            ctrl.TabIndex = 101
            ctrl.CausesValidation = False
            ctrl.OnClientClick = "ShowADCheckImage();"
            ctrl.ImageAlign = ImageAlign.AbsMiddle
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11711, 294, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As LiteralControl
            Dim ctrl As New LiteralControl("&nbsp;" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12005, 52, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlPassword())
            parser.AddParsedSubObject(Me.__BuildControl__control56())
            parser.AddParsedSubObject(Me.__BuildControlVisibilityButton())
            parser.AddParsedSubObject(Me.__BuildControl__control57())
            parser.AddParsedSubObject(Me.__BuildControlCheckPasswordButton())
            parser.AddParsedSubObject(Me.__BuildControl__control58())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11252, 810, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control53())
            __ctrl.Add(Me.__BuildControl__control55())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control52(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10998, 1111, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel4() As Label
            Dim ctrl As New Label()
            Me.Label4 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label4"
            ctrl.Text = "Confirm Password:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12241, 75, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12316, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px; width: 120px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel4())
            parser.AddParsedSubObject(Me.__BuildControl__control62())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12201, 166, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlConfirmPassword() As TextBox
            Dim ctrl As New TextBox()
            Me.ConfirmPassword = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ConfirmPassword"
            ctrl.Width = New Unit(476.0, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.Password
            ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12439, 144, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12583, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlConfirmPassword())
            parser.AddParsedSubObject(Me.__BuildControl__control64())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12413, 221, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control60(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control61())
            __ctrl.Add(Me.__BuildControl__control63())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control60(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12151, 530, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel6() As Label
            Dim ctrl As New Label()
            Me.Label6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label6"
            ctrl.Text = "Cisco Enable Password:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12863, 80, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12943, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px; width: 120px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel6())
            parser.AddParsedSubObject(Me.__BuildControl__control67())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12823, 171, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlEnablePassword() As TextBox
            Dim ctrl As New TextBox()
            Me.EnablePassword = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "EnablePassword"
            ctrl.Width = New Unit(476.0, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.Password
            ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13066, 143, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13209, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlEnablePassword())
            parser.AddParsedSubObject(Me.__BuildControl__control69())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13040, 220, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control65(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control66())
            __ctrl.Add(Me.__BuildControl__control68())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlCiscoEnableTR() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.CiscoEnableTR = ctrl
            ctrl.ID = "CiscoEnableTR"
            ctrl.Visible = False
            Me.__BuildControl__control65(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12723, 584, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As HtmlTableRowCollection)
            __ctrl.Add(Me.__BuildControl__control51())
            __ctrl.Add(Me.__BuildControl__control59())
            __ctrl.Add(Me.__BuildControlCiscoEnableTR())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordsVisible() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.PasswordsVisible = ctrl
            ctrl.ID = "PasswordsVisible"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: 0px; padding: 0px;")
            Me.__BuildControl__control50(ctrl.Rows)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10877, 2476, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                     <table style=""border: 0px; padding: 0px;"">" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td style=""width: 120px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13353, 220, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel5() As Label
            Dim ctrl As New Label()
            Me.Label5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label5"
            ctrl.Text = "Link To Password:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13573, 75, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13648, 151, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordsComboBox() As Telerik.Web.UI.RadComboBox
            Dim ctrl As New Telerik.Web.UI.RadComboBox()
            Me.PasswordsComboBox = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "PasswordsComboBox"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Skin = "Metro"
            DirectCast(ctrl, Telerik.Web.UI.RadDataBoundControl).Width = New Unit(480.0, UnitType.Pixel)
            ctrl.DropDownWidth = New Unit(480.0, UnitType.Pixel)
            ctrl.AutoPostBack = True
            DirectCast(ctrl, Telerik.Web.UI.ControlItemContainer).CausesValidation = False
            ctrl.MaxHeight = New Unit(320.0, UnitType.Pixel)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13799, 361, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                                <br />" & vbCrLf & "                                                If you link this Privileged Account to a password record which is enabled for Password Resets, then the Privileged Account Credential password will be updated once the password reset is complete. <strong>Note:</strong> Only passwords which have been enabled for Reset, plus match the UserName above, will be visible here." & vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14160, 641, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPrivilegedUserAccountPage() As Telerik.Web.UI.RadPageView
            Dim ctrl As New Telerik.Web.UI.RadPageView()
            Me.PrivilegedUserAccountPage = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "PrivilegedUserAccountPage"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            parser.AddParsedSubObject(Me.__BuildControlLabel2())
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            parser.AddParsedSubObject(Me.__BuildControlDescription())
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            parser.AddParsedSubObject(Me.__BuildControlLabel1())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlUserName())
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(Me.__BuildControlLabel11())
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            parser.AddParsedSubObject(Me.__BuildControlSites())
            parser.AddParsedSubObject(Me.__BuildControl__control37())
            parser.AddParsedSubObject(Me.__BuildControlAccountTypes())
            parser.AddParsedSubObject(Me.__BuildControl__control38())
            parser.AddParsedSubObject(Me.__BuildControlPasswordsHidden())
            parser.AddParsedSubObject(Me.__BuildControl__control49())
            parser.AddParsedSubObject(Me.__BuildControlPasswordsVisible())
            parser.AddParsedSubObject(Me.__BuildControl__control70())
            parser.AddParsedSubObject(Me.__BuildControlLabel5())
            parser.AddParsedSubObject(Me.__BuildControl__control71())
            parser.AddParsedSubObject(Me.__BuildControlPasswordsComboBox())
            parser.AddParsedSubObject(Me.__BuildControl__control72())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6183, 8640, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                        <!-- End of Privileged User Account Tab -->" & vbCrLf & vbCrLf & "                             <!-- Beginning of Public Key Authentication Tab -->" & vbCrLf & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14823, 187, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                <div style=""padding: 10px;"">" & vbCrLf & "                                    Please specify appropriate details below for Public Key Authentication if required." & vbCrLf & "                                    <br /><br /><br />" & vbCrLf & "                                    <table style=""border: 0px; padding: 0px;"">" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td style=""height: 30px; width: 130px; vertical-align: top;"">Key Type:</td>" & vbCrLf & "                                            <td style=""height: 30px; vertical-align: top;"">" & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15065, 629, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As ListItem
            Dim item As New ListItem()
            item.Value = "OpenSSH"
            item.Selected = True
            item.Text = "OpenSSH"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As ListItem
            Dim item As New ListItem()
            item.Value = "Putty"
            item.Text = "Putty"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control75(ByVal __ctrl As ListItemCollection)
            __ctrl.Add(Me.__BuildControl__control76())
            __ctrl.Add(Me.__BuildControl__control77())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlKeyType() As RadioButtonList
            Dim ctrl As New RadioButtonList()
            Me.KeyType = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "KeyType"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            ctrl.AutoPostBack = False
            Me.__BuildControl__control75(ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15694, 395, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16089, 182, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel12() As Label
            Dim ctrl As New Label()
            Me.Label12 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label12"
            ctrl.Text = "Passphrase & Keys:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16476, 77, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16553, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px; width: 135px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel12())
            parser.AddParsedSubObject(Me.__BuildControl__control83())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16436, 168, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16676, 50, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel13() As Label
            Dim ctrl As New Label()
            Me.Label13 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label13"
            ctrl.ForeColor = System.Drawing.Color.Red
            ctrl.Text = "Passphrase/Keys saved to database"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16726, 108, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As LiteralControl
            Dim ctrl As New LiteralControl(" &nbsp;                                            " & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16834, 101, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlResetKeyButton() As Telerik.Web.UI.RadButton
            Dim ctrl As New Telerik.Web.UI.RadButton()
            Me.ResetKeyButton = ctrl
            DirectCast(ctrl, Telerik.Web.UI.RadWebControl).SkinID = "Metro"
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "ResetKeyButton"
            ctrl.Text = "Reset"
            ctrl.ToolTip = "Click to to show fields so you can reset the Passphrase/Keys values if required"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -2px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16935, 218, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17153, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 35px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control85())
            parser.AddParsedSubObject(Me.__BuildControlLabel13())
            parser.AddParsedSubObject(Me.__BuildControl__control86())
            parser.AddParsedSubObject(Me.__BuildControlResetKeyButton())
            parser.AddParsedSubObject(Me.__BuildControl__control87())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16650, 554, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control81(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control82())
            __ctrl.Add(Me.__BuildControl__control84())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control81(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16386, 865, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control79(ByVal __ctrl As HtmlTableRowCollection)
            __ctrl.Add(Me.__BuildControl__control80())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlKeysHidden() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.KeysHidden = ctrl
            ctrl.ID = "KeysHidden"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: 0px; padding: 0px;")
            Me.__BuildControl__control79(ctrl.Rows)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16271, 1026, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17297, 38, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel8() As Label
            Dim ctrl As New Label()
            Me.Label8 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label8"
            ctrl.Text = "PassPhrase:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17541, 69, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17610, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 130px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel8())
            parser.AddParsedSubObject(Me.__BuildControl__control93())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17501, 160, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPassPhrase() As TextBox
            Dim ctrl As New TextBox()
            Me.PassPhrase = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PassPhrase"
            ctrl.Width = New Unit(532.0, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.Password
            ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17733, 139, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As LiteralControl
            Dim ctrl As New LiteralControl("                                                " & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17872, 94, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlPassPhrase())
            parser.AddParsedSubObject(Me.__BuildControl__control95())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17707, 264, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control97() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18050, 50, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVisibilityButton2() As ImageButton
            Dim ctrl As New ImageButton()
            Me.VisibilityButton2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "VisibilityButton2"
            ctrl.ImageUrl = "~/images/zoomin.png"
            ctrl.ImageAlign = ImageAlign.AbsMiddle
            ctrl.ToolTip = "Click to toggle password visibility"
            ctrl.TabIndex = 101
            ctrl.CausesValidation = False
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 2px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18100, 224, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control98() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18324, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: top;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control97())
            parser.AddParsedSubObject(Me.__BuildControlVisibilityButton2())
            parser.AddParsedSubObject(Me.__BuildControl__control98())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18017, 358, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control91(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control92())
            __ctrl.Add(Me.__BuildControl__control94())
            __ctrl.Add(Me.__BuildControl__control96())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control90() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control91(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17451, 971, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel9() As Label
            Dim ctrl As New Label()
            Me.Label9 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label9"
            ctrl.Text = "Confirm PassPhrase:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18554, 77, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control102() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18631, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control101() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 130px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel9())
            parser.AddParsedSubObject(Me.__BuildControl__control102())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18514, 168, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlConfirmPassPhrase() As TextBox
            Dim ctrl As New TextBox()
            Me.ConfirmPassPhrase = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ConfirmPassPhrase"
            ctrl.Width = New Unit(532.0, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.Password
            ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18754, 146, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control104() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18900, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control103() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlConfirmPassPhrase())
            parser.AddParsedSubObject(Me.__BuildControl__control104())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18728, 223, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control106() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                                &nbsp;" & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19030, 102, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control105() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: top;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control106())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18997, 140, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control100(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control101())
            __ctrl.Add(Me.__BuildControl__control103())
            __ctrl.Add(Me.__BuildControl__control105())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control99() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control100(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18464, 720, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel10() As Label
            Dim ctrl As New Label()
            Me.Label10 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label10"
            ctrl.Text = "Private Key:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19323, 71, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control110() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19394, 46, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control109() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 130px; vertical-align: top;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControlLabel10())
            parser.AddParsedSubObject(Me.__BuildControl__control110())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19276, 169, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control112() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                               ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19524, 49, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPrivateKey() As TextBox
            Dim ctrl As New TextBox()
            Me.PrivateKey = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PrivateKey"
            ctrl.Width = New Unit(530.0, UnitType.Pixel)
            ctrl.TextMode = TextBoxMode.MultiLine
            ctrl.Rows = 10
            ctrl.AutoCompleteType = AutoCompleteType.Disabled
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19573, 150, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control113() As LiteralControl
            Dim ctrl As New LiteralControl("                                                " & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19723, 94, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control111() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: top;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control112())
            parser.AddParsedSubObject(Me.__BuildControlPrivateKey())
            parser.AddParsedSubObject(Me.__BuildControl__control113())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19491, 331, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control115() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19901, 50, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVisibilityButton3() As ImageButton
            Dim ctrl As New ImageButton()
            Me.VisibilityButton3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "VisibilityButton3"
            ctrl.ImageUrl = "~/images/black-eye-16.png"
            ctrl.Width = New Unit(14.0, UnitType.Pixel)
            ctrl.Height = New Unit(14.0, UnitType.Pixel)
            ctrl.ImageAlign = ImageAlign.TextTop
            ctrl.OnClientClick = "viewPrivateKey();"
            ctrl.ToolTip = "Click to view Private Key value"
            ctrl.TabIndex = 101
            ctrl.CausesValidation = False
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 2px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19951, 281, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control116() As LiteralControl
            Dim ctrl As New LiteralControl("<br />" & vbCrLf & "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20232, 56, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlEraseButton() As ImageButton
            Dim ctrl As New ImageButton()
            Me.EraseButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "EraseButton"
            ctrl.BorderStyle = BorderStyle.None
            ctrl.BorderWidth = New Unit(0.0, UnitType.Pixel)
            ctrl.ImageUrl = "~/images/black-clean-16.png"
            ctrl.ToolTip = "Click to clear Private Key"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding-left: 2px; padding-top: 2px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20288, 207, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control117() As LiteralControl
            Dim ctrl As New LiteralControl(" " & vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20495, 47, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control114() As HtmlTableCell
            Dim ctrl As New HtmlTableCell("td")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: top;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control115())
            parser.AddParsedSubObject(Me.__BuildControlVisibilityButton3())
            parser.AddParsedSubObject(Me.__BuildControl__control116())
            parser.AddParsedSubObject(Me.__BuildControlEraseButton())
            parser.AddParsedSubObject(Me.__BuildControl__control117())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19868, 679, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control108(ByVal __ctrl As HtmlTableCellCollection)
            __ctrl.Add(Me.__BuildControl__control109())
            __ctrl.Add(Me.__BuildControl__control111())
            __ctrl.Add(Me.__BuildControl__control114())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control107() As HtmlTableRow
            Dim ctrl As New HtmlTableRow()
            Me.__BuildControl__control108(ctrl.Cells)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19226, 1368, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control89(ByVal __ctrl As HtmlTableRowCollection)
            __ctrl.Add(Me.__BuildControl__control90())
            __ctrl.Add(Me.__BuildControl__control99())
            __ctrl.Add(Me.__BuildControl__control107())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlKeysVisible() As HtmlTable
            Dim ctrl As New HtmlTable()
            Me.KeysVisible = ctrl
            ctrl.ID = "KeysVisible"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "border: 0px; padding: 0px;")
            Me.__BuildControl__control89(ctrl.Rows)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17335, 3305, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control118() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                </div>" & vbCrLf & "                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20640, 72, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPublicKeyPage() As Telerik.Web.UI.RadPageView
            Dim ctrl As New Telerik.Web.UI.RadPageView()
            Me.PublicKeyPage = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "PublicKeyPage"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control74())
            parser.AddParsedSubObject(Me.__BuildControlKeyType())
            parser.AddParsedSubObject(Me.__BuildControl__control78())
            parser.AddParsedSubObject(Me.__BuildControlKeysHidden())
            parser.AddParsedSubObject(Me.__BuildControl__control88())
            parser.AddParsedSubObject(Me.__BuildControlKeysVisible())
            parser.AddParsedSubObject(Me.__BuildControl__control118())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15010, 5724, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control119() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20734, 28, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
            Dim ctrl As New Telerik.Web.UI.RadMultiPage()
            Me.RadMultiPage1 = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "RadMultiPage1"
            ctrl.SelectedIndex = 0
            DirectCast(ctrl, Telerik.Web.UI.RadWebControl).Width = New Unit(760.0, UnitType.Pixel)
            DirectCast(ctrl, Telerik.Web.UI.RadWebControl).CssClass = "multiPage"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(Me.__BuildControlPrivilegedUserAccountPage())
            parser.AddParsedSubObject(Me.__BuildControl__control73())
            parser.AddParsedSubObject(Me.__BuildControlPublicKeyPage())
            parser.AddParsedSubObject(Me.__BuildControl__control119())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5967, 14818, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control120() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                </td></tr>" & vbCrLf & "                <tr><td style=""padding-top: 5px; text-align: right;"">" & vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20785, 121, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control121() As LiteralControl
            Dim ctrl As New LiteralControl("Save")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20972, 4, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSaveButton() As LinkButton
            Dim ctrl As New LinkButton()
            Me.SaveButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SaveButton"
            ctrl.CssClass = "stLink2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control121())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20906, 87, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control122() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 20993, 22, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control123() As LiteralControl
            Dim ctrl As New LiteralControl("Cancel")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21108, 6, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCancelButton() As LinkButton
            Dim ctrl As New LinkButton()
            Me.CancelButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CancelButton"
            ctrl.CssClass = "stLink2"
            ctrl.CausesValidation = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control123())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21015, 116, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control124() As LiteralControl
            Dim ctrl As New LiteralControl(" " & vbCrLf & "                </td></tr>" & vbCrLf & "                </table>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21131, 65, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            Me.RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator1"
            ctrl.ControlToValidate = "Description"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "Description is a required field"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21196, 195, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control125() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21391, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim ctrl As New RequiredFieldValidator()
            Me.RequiredFieldValidator2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator2"
            ctrl.ControlToValidate = "UserName"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "UserName is a required field"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21401, 189, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control126() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21590, 10, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCompareValidator1() As CompareValidator
            Dim ctrl As New CompareValidator()
            Me.CompareValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CompareValidator1"
            ctrl.ControlToValidate = "ConfirmPassword"
            ctrl.ControlToCompare = "Password"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "The Password and Confirm Password fields must match."
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21600, 230, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control127() As LiteralControl
            Dim ctrl As New LiteralControl(" " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21830, 11, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCompareValidator2() As CompareValidator
            Dim ctrl As New CompareValidator()
            Me.CompareValidator2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CompareValidator2"
            ctrl.ControlToValidate = "ConfirmPassPhrase"
            ctrl.ControlToCompare = "PassPhrase"
            ctrl.Display = ValidatorDisplay.None
            ctrl.ErrorMessage = "The PassPhrase and Confirm PassPhrase fields must match."
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 21841, 238, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control128() As LiteralControl
            Dim ctrl As New LiteralControl(" " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22079, 11, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            Dim ctrl As New ValidationSummary()
            Me.ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ctrl.Height = New Unit(67.0, UnitType.Pixel)
            ctrl.ShowMessageBox = True
            ctrl.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22090, 120, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control129() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "            </div>" & vbCrLf & "       ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22210, 47, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim ctrl As New Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = ctrl
            DirectCast(ctrl, Control).ApplyStyleSheetSkin(Me)
            DirectCast(ctrl, Control).ID = "MainPanel"
            DirectCast(ctrl, WebControl).Width = New Unit(100.0, UnitType.Percentage)
            DirectCast(ctrl, WebControl).Height = New Unit(100.0, UnitType.Percentage)
            DirectCast(ctrl, WebControl).CssClass = "mainPanel"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            parser.AddParsedSubObject(Me.__BuildControlImage2())
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControlRadTabStrip1())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            parser.AddParsedSubObject(Me.__BuildControlRadMultiPage1())
            parser.AddParsedSubObject(Me.__BuildControl__control120())
            parser.AddParsedSubObject(Me.__BuildControlSaveButton())
            parser.AddParsedSubObject(Me.__BuildControl__control122())
            parser.AddParsedSubObject(Me.__BuildControlCancelButton())
            parser.AddParsedSubObject(Me.__BuildControl__control124())
            parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator1())
            parser.AddParsedSubObject(Me.__BuildControl__control125())
            parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator2())
            parser.AddParsedSubObject(Me.__BuildControl__control126())
            parser.AddParsedSubObject(Me.__BuildControlCompareValidator1())
            parser.AddParsedSubObject(Me.__BuildControl__control127())
            parser.AddParsedSubObject(Me.__BuildControlCompareValidator2())
            parser.AddParsedSubObject(Me.__BuildControl__control128())
            parser.AddParsedSubObject(Me.__BuildControlValidationSummary1())
            parser.AddParsedSubObject(Me.__BuildControl__control129())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4378, 17902, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control130() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22280, 28, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPasswordID() As TextBox
            Dim ctrl As New TextBox()
            Me.PasswordID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PasswordID"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22308, 81, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control131() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "        " & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22389, 16, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            parser.AddParsedSubObject(Me.__BuildControlMainPanel())
            parser.AddParsedSubObject(Me.__BuildControl__control130())
            parser.AddParsedSubObject(Me.__BuildControlPasswordID())
            parser.AddParsedSubObject(Me.__BuildControl__control131())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2746, 19666, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control132() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 22412, 20, True})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As admin_privilegedaccounts_edit_aspx)
            __ctrl.ViewStateEncryptionMode = System.Web.UI.ViewStateEncryptionMode.Always
            Me.InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(Me.__BuildControl__control132())
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.ValidateRequestMode = System.Web.UI.ValidateRequestMode.Disabled
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 587882821
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
