<%@ Page Language="VB" AutoEventWireup="false" CodeFile="edit.aspx.vb" Inherits="admin_privilegedaccounts_edit" ViewStateEncryptionMode="Always" ValidateRequestMode="Disabled" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <link rel="stylesheet" type="text/css" href="~/App_Themes/stylesheet-8000.css" />
<script type="text/javascript" src="/App_JScript/jquery-3.4.1.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8806.min.js"></script>
    <title></title>
    <asp:Literal ID="litHead" runat="server" ></asp:Literal>
<telerik:RadCodeBlock ID="RadCodeBlock1" runat="server">
    <script type="text/javascript">
        var descriptionClientID = '<%=Description.ClientID%>';

        // The page's controls share one naming container, so each client id is that of
        // Description with the control's own id in its place.
        function pageElement(id) {
            return document.getElementById(descriptionClientID.replace(/Description$/, id));
        }

        // The check posts the page; until it returns, the button shows that a check is under way.
        function ShowADCheckImage() {
            showCheckUnderWay(pageElement('CheckPasswordButton'));
        }

        function ShowADCheckImage2() {
            showCheckUnderWay(pageElement('CheckPasswordButton2'));
        }

        function showCheckUnderWay(button) {
            button.style.opacity = '0.3';
            button.title = 'Checking the password against Active Directory...';
            document.body.style.cursor = 'wait';
        }

        function ShowVerifyStatus(message) {
            alert(message);
        }

        // The stored key is never put into the page, so a new window reads it from the server.
        function viewPrivateKey() {
            window.open('viewprivatekey.aspx', 'PrivateKey', 'width=700,height=500,scrollbars=yes,resizable=yes');
        }
    </script>
</telerik:RadCodeBlock>
</head>
<body>
    <form id="form1" runat="server">
     <telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600" />
     <telerik:RadAjaxManager ID="RadAjaxManager1" runat="server" AsyncPostBackTimeout="3600">
            <AjaxSettings>
                
                 <telerik:AjaxSetting AjaxControlID="CheckPasswordButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="CheckPasswordButton" UpdatePanelRenderMode="Inline" />
                        
                    </UpdatedControls>
                </telerik:AjaxSetting>

                <telerik:AjaxSetting AjaxControlID="PasswordsComboBox">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="PasswordsComboBox" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

                 <telerik:AjaxSetting AjaxControlID="UserName">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="UserName" UpdatePanelRenderMode="Inline" />
                        <telerik:AjaxUpdatedControl ControlID="PasswordsComboBox" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>
                
                <telerik:AjaxSetting AjaxControlID="SaveButton">
                    <UpdatedControls>
                        <telerik:AjaxUpdatedControl ControlID="MainPanel" UpdatePanelRenderMode="Inline" />
                    </UpdatedControls>
                </telerik:AjaxSetting>

            </AjaxSettings>
        </telerik:RadAjaxManager>
    <div id="outerPageContainer" class="outerPageContainer">
        <telerik:RadAjaxPanel ID="MainPanel" runat="server" Width="100%" Height="100%" CssClass="mainPanel">
        <div id="innerPageContainer" class="innerPageContainer" style="overflow: visible;">
            <div id="paddingContainer" class="paddingContainer">
         <div class="title"><asp:Image runat="server" ID="Image2" ImageUrl="~/images/black-privileged-accounts-16.png" ImageAlign="Baseline" style="margin-right: 7px;" />Edit Privileged Account Details</div> 
         <div class="line" style="width: 310px;"></div>  

             Please update details as appropriate below for the Privileged Account Details.<br /><br />
            <strong>Note: </strong>If no permissions are applied to this account, then it cannot be used to perform any Account Discovery or Password Resets.
            <br /><br />

        <table>
                <tr><td style="padding-left: 3px;">
                         
                <telerik:RadTabStrip runat="server" ID="RadTabStrip1" Orientation="HorizontalTopToBottom" SelectedIndex="0" MultiPageID="RadMultiPage1" Skin="Metro" CausesValidation="false" Width="762">
                    <Tabs>
                        <telerik:RadTab Text="Privileged Account Credentials" runat="server" />
                        <telerik:RadTab Text="Public Key Authentication" runat="server" />
                    </Tabs>
                </telerik:RadTabStrip>
                        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->
                        <telerik:RadMultiPage runat="server" ID="RadMultiPage1" SelectedIndex="0" CssClass="multiPage" Width="760">

                        <!-- Beginning of Privileged User Account Tab -->

                            <telerik:RadPageView runat="server" ID="PrivilegedUserAccountPage">
                                <div style="padding: 10px;">
                                   <table style="border: 0px; padding: 0px;">
                                        <tr>
                                            <td style="height: 35px; width: 120px;"><asp:Label runat="server" ID="Label2" text="Description:" /><span class="requiredField">*</span>
                                            </td>
                                            <td style="height: 35px;"><asp:TextBox runat="server" ID="Description" Width="476" MaxLength="200" />
                                            </td>
                                        </tr>
                                         <tr>
                                            <td style="height: 35px; width: 120px; vertical-align: top;"><asp:Label runat="server" ID="Label1" text="UserName:" /><span class="requiredField">*</span>
                                            </td>
                                            <td style="height: 55px; vertical-align: top;"><asp:TextBox runat="server" ID="UserName" Width="476" MaxLength="100" autopostback="true"></asp:TextBox><br />
                                               For Active Directory Accounts, specify the format of domain\userid.
                                            </td>
                                        </tr>
                                        <tr>
                                            <td style="height: 25px; width: 120px; vertical-align: top;"><asp:Label runat="server" ID="Label11" text="Site Location:" />
                                            </td>
                                            <td style="height: 25px; vertical-align: top;">
                                                 <telerik:RadComboBox runat="server" ID="Sites" Width="480" Skin="Metro" DropDownWidth="480" AutoPostBack="true" CausesValidation="false" NoWrap="true" Filter="Contains" AllowCustomText="false" MarkFirstMatch="false" MaxHeight="300"/>
                                            </td>
                                        </tr>
                                        <tr>
                                            <td style="height: 35px; width: 120px; vertical-align: top; padding-top: 7px;">Account Type:</td>
                                            <td style="height: 35px; vertical-align: top; padding-top: 5px;">
                                                <telerik:RadComboBox runat="server" ID="AccountTypes" Width="480" Skin="Metro" AutoPostBack="true" CausesValidation="false" Filter="Contains" AllowCustomText="false" MarkFirstMatch="false" OnClientFocus="OnClientFocus" MaxHeight="220"/>
                                            </td>
                                        </tr>
                                        </table>
                                        
                                    <table runat="server" id="PasswordsHidden" style="border: 0px; padding: 0px; margin-top: -8px;">
                                        <tr>
                                            <td style="height: 25px; width: 120px;"><asp:Label runat="server" ID="Label7" text="Password:" />
                                            </td>
                                            <td style="height: 25px;">
                                                <asp:Label runat="server" ID="Label14" text="Password saved to database" ForeColor="Red" /> &nbsp;                                            
                                                <asp:ImageButton runat="server" ID="CheckPasswordButton2" ImageUrl="~/images/red-heartbeat-16.png" tooltip="Check the password stored in Passwordstate matches what's stored in Active Directory" TabIndex="101" CausesValidation="false" OnClientClick="ShowADCheckImage2();" ImageAlign="AbsMiddle"/>&nbsp;
                                                <telerik:RadButton ID="ResetPasswordButton" runat="server" SkinID="Metro" Text="Reset" ToolTip="Click to to show password fields so you can reset the password value if required" style="margin-top: -2px;"/>
                                            </td>
                                        </tr>
                                    </table>

                                    <table runat="server" id="PasswordsVisible" style="border: 0px; padding: 0px;">
                                        <tr>
                                            <td style="height: 35px; width: 120px;"><asp:Label runat="server" ID="Label3" text="Password:" />
                                            </td>
                                            <td style="height: 35px;"><asp:TextBox runat="server" ID="Password" Width="476" TextMode="Password" AutoCompleteType="Disabled" autocomplete="off"/>
                                             <asp:ImageButton runat="server" ID="VisibilityButton" ImageUrl="~/images/zoomin.png" ImageAlign="AbsMiddle" tooltip="Click to toggle password visibility" TabIndex="101" CausesValidation="false"/>&nbsp;
                                             <asp:ImageButton runat="server" ID="CheckPasswordButton" ImageUrl="~/images/red-heartbeat-16.png" tooltip="Check the password stored in Passwordstate matches what's stored in Active Directory" TabIndex="101" CausesValidation="false" OnClientClick="ShowADCheckImage();" ImageAlign="AbsMiddle"/>&nbsp;
                                            </td>
                                        </tr>
                                        <tr>
                                            <td style="height: 35px; width: 120px;"><asp:Label runat="server" ID="Label4" text="Confirm Password:" />
                                            </td>
                                            <td style="height: 35px;"><asp:TextBox runat="server" ID="ConfirmPassword" Width="476" TextMode="Password" AutoCompleteType="Disabled" autocomplete="off" />
                                            </td>
                                        </tr>
                                        <tr runat="server" id="CiscoEnableTR" visible="false">
                                            <td style="height: 35px; width: 120px;"><asp:Label runat="server" ID="Label6" text="Cisco Enable Password:" />
                                            </td>
                                            <td style="height: 35px;"><asp:TextBox runat="server" ID="EnablePassword" Width="476" TextMode="Password" AutoCompleteType="Disabled" autocomplete="off" />
                                            </td>
                                        </tr>
                                    </table>
                                     <table style="border: 0px; padding: 0px;">
                                        <tr>
                                            <td style="width: 120px; vertical-align: top;"><asp:Label runat="server" ID="Label5" text="Link To Password:" />
                                            </td>
                                            <td>
                                                <telerik:RadComboBox runat="server" ID="PasswordsComboBox" Width="480" Skin="Metro" AutoPostBack="true" CausesValidation="false" DropDownWidth="480" MaxHeight="320"/>
                                                <br />
                                                If you link this Privileged Account to a password record which is enabled for Password Resets, then the Privileged Account Credential password will be updated once the password reset is complete. <strong>Note:</strong> Only passwords which have been enabled for Reset, plus match the UserName above, will be visible here.
                                            </td>
                                        </tr>
                                    </table>
                                </div>
                            </telerik:RadPageView>

                        <!-- End of Privileged User Account Tab -->

                             <!-- Beginning of Public Key Authentication Tab -->

                            <telerik:RadPageView runat="server" ID="PublicKeyPage">
                                <div style="padding: 10px;">
                                    Please specify appropriate details below for Public Key Authentication if required.
                                    <br /><br /><br />
                                    <table style="border: 0px; padding: 0px;">
                                        <tr>
                                            <td style="height: 30px; width: 130px; vertical-align: top;">Key Type:</td>
                                            <td style="height: 30px; vertical-align: top;">
                                                <asp:RadioButtonList runat="server" ID="KeyType" RepeatDirection="Horizontal" AutoPostBack="false">
                                                    <asp:ListItem Value="OpenSSH" Selected="true">OpenSSH</asp:ListItem>
                                                    <asp:ListItem Value="Putty">Putty</asp:ListItem>
                                               </asp:RadioButtonList>
                                            </td>
                                        </tr>
                                    </table>
                                    <table runat="server" id="KeysHidden" style="border: 0px; padding: 0px;">
                                        <tr>
                                            <td style="height: 35px; width: 135px;"><asp:Label runat="server" ID="Label12" text="Passphrase & Keys:" />
                                            </td>
                                            <td style="height: 35px;">
                                                <asp:Label runat="server" ID="Label13" text="Passphrase/Keys saved to database" ForeColor="Red" /> &nbsp;                                            
                                                <telerik:RadButton ID="ResetKeyButton" runat="server" SkinID="Metro" Text="Reset" ToolTip="Click to to show fields so you can reset the Passphrase/Keys values if required" style="margin-top: -2px;"/>
                                            </td>
                                        </tr>
                                    </table>
                                    <table runat="server" id="KeysVisible" style="border: 0px; padding: 0px;">
                                        <tr>
                                            <td style="height: 30px; width: 130px;"><asp:Label runat="server" ID="Label8" text="PassPhrase:" />
                                            </td>
                                            <td style="height: 30px;"><asp:TextBox runat="server" ID="PassPhrase" Width="532" TextMode="Password" AutoCompleteType="Disabled" autocomplete="off"/>                                                
                                            </td>
                                            <td style="vertical-align: top;">
                                                <asp:ImageButton runat="server" ID="VisibilityButton2" ImageUrl="~/images/zoomin.png" ImageAlign="AbsMiddle" tooltip="Click to toggle password visibility" TabIndex="101" CausesValidation="false" style="padding-left: 2px;"/>
                                            </td>
                                        </tr>
                                        <tr>
                                            <td style="height: 30px; width: 130px;"><asp:Label runat="server" ID="Label9" text="Confirm PassPhrase:" />
                                            </td>
                                            <td style="height: 30px;"><asp:TextBox runat="server" ID="ConfirmPassPhrase" Width="532" TextMode="Password" AutoCompleteType="Disabled" autocomplete="off" />
                                            </td>
                                            <td style="vertical-align: top;">
                                                &nbsp;
                                            </td>
                                        </tr>
                                        <tr>
                                            <td style="width: 130px; vertical-align: top;"><asp:Label runat="server" ID="Label10" text="Private Key:" />
                                            </td>
                                            <td style="vertical-align: top;">
                                               <asp:TextBox runat="server" ID="PrivateKey" Width="530" TextMode="MultiLine" Rows="10" AutoCompleteType="Disabled" autocomplete="off" />                                                
                                            </td>
                                            <td style="vertical-align: top;">
                                                <asp:ImageButton runat="server" ID="VisibilityButton3" ImageUrl="~/images/black-eye-16.png" Width="14" Height="14" ImageAlign="TextTop" OnClientClick="viewPrivateKey();" tooltip="Click to view Private Key value" TabIndex="101" CausesValidation="false" style="padding-left: 2px;"/><br />
                                                <asp:ImageButton runat="server" ID="EraseButton" BorderStyle="None" BorderWidth="0" ImageUrl="~/images/black-clean-16.png" style="padding-left: 2px; padding-top: 2px;" tooltip="Click to clear Private Key"/> 
                                            </td>
                                        </tr>
                                    </table>

                                </div>
                            </telerik:RadPageView>

                        </telerik:RadMultiPage>
                </td></tr>
                <tr><td style="padding-top: 5px; text-align: right;">
                    <asp:LinkButton runat="server" ID="SaveButton" class="stLink2">Save</asp:LinkButton>
                    <asp:LinkButton runat="server" ID="CancelButton" class="stLink2" CausesValidation="false">Cancel</asp:LinkButton> 
                </td></tr>
                </table>
        <asp:RequiredFieldValidator runat="server" ID="RequiredFieldValidator1" ControlToValidate="Description" Display="None" ErrorMessage="Description is a required field" />
        <asp:RequiredFieldValidator runat="server" ID="RequiredFieldValidator2" ControlToValidate="UserName" Display="None" ErrorMessage="UserName is a required field" />
        <asp:CompareValidator runat="server" ID="CompareValidator1" ControlToValidate="ConfirmPassword" ControlToCompare="Password" Display="None" ErrorMessage="The Password and Confirm Password fields must match." /> 
        <asp:CompareValidator runat="server" ID="CompareValidator2" ControlToValidate="ConfirmPassPhrase" ControlToCompare="PassPhrase" Display="None" ErrorMessage="The PassPhrase and Confirm PassPhrase fields must match." /> 
        <asp:ValidationSummary runat="server" ID="ValidationSummary1" Height="67" ShowMessageBox="true" ShowSummary="false" />

        </div>
            </div>
       </telerik:RadAjaxPanel>

        </div>
        <asp:TextBox runat="server" ID="PasswordID" style="display: none;" />
        
    </form>
</body>
</html>
