' Backs an admin page that edits one privileged account credential, chosen by the
' PrivilegedAccountID session value. On the first request, Page_Load checks the session and the
' security-admin role. It then fills the site, account type and linked-password combo boxes and
' copies the stored record into the form. The HidePrivAccountPasswords session flag decides
' whether stored secrets are shown, which update calls Save makes, and where the LDAP check gets
' its password. The check buttons test the entered name and password by binding to Active
' Directory over LDAP, and each reveal of a secret writes an audit entry.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Imports System.DirectoryServices


Partial Class admin_privilegedaccounts_edit
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' All setup runs only on the first request; postbacks rely on the controls keeping what was
    ''' set here, while the event handlers below adjust them.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Page.IsPostBack Then

            Passwordstate.Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = System.Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()

            ' A user without this role is sent to the error page, and the True argument ends the
            ' response so none of the setup below runs.
            If Passwordstate.SecurityAdmin.QueryIfSecurityAdminRole("PS Privileged Account Credentials") = False Then
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

            ' Order matters: PopulateFields selects items in the site and account type lists, so
            ' those lists must be filled first. QueryPasswordtoLinkTo filters by the UserName that
            ' PopulateFields has just written, so its list holds the right passwords before the
            ' stored PasswordID is selected below.
            QuerySites()
            QueryAccountTypes()
            PopulateFields()
            QueryPasswordtoLinkTo()

            ' Selects the linked password recorded on the account; a PasswordID of "0" matches the
            ' '-- Not Required --' item that QueryPasswordtoLinkTo puts at the top.
            PasswordsComboBox.SelectedValue = PasswordID.Text

            ' Same rule as the two SelectedIndexChanged handlers: the check buttons appear only
            ' for Active Directory accounts on the Internal site, value "0". For example, Active
            ' Directory on site 0 shows them, while Active Directory on any other site, or any
            ' other type, hides them.
            If AccountTypes.SelectedItem.Text = "Active Directory" Then
                If Sites.SelectedValue <> "0" Then
                    CheckPasswordButton.Visible = False
                    CheckPasswordButton2.Visible = False
                Else
                    CheckPasswordButton.Visible = True
                    CheckPasswordButton2.Visible = True
                End If
            Else
                CheckPasswordButton.Visible = False
                CheckPasswordButton2.Visible = False
            End If


            ' The Cisco enable-password row is only turned on here and never off, so for other
            ' types it keeps the visibility the page markup gives it.
            If AccountTypes.SelectedItem.Text = "Cisco IOS" Then
                CiscoEnableTR.Visible = True
            End If


            If Sites.SelectedValue <> "0" Then
                CheckPasswordButton.Visible = False  ' If you can't change a password remotely, then what is the point of this page - you're better off resetting the password remotely and doing a discovery job and automatically import the account
                CheckPasswordButton2.Visible = False  ' If you can't change a password remotely, then what is the point of this page - you're better off resetting the password remotely and doing a discovery job and automatically import the account
            End If


            ' When the session flag PassiveNode is True, saving is blocked: the button is
            ' disabled, its client-side click script removed and a disabled style applied.
            If Session("PassiveNode") = True Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
            End If

        End If


    End Sub


    ''' <summary>
    ''' Rebuilds the account type list with a placeholder at index 0 whose value is empty, then adds
    ''' each type in row order. PopulateFields later finds an item by its text, so a stored
    ''' AccountType selects only if its name matches a listed type.
    ''' </summary>
    Protected Sub QueryAccountTypes()

        Dim counter As Integer
        Dim AccountTypes_DT As New DataTable
        counter = 1

        AccountTypes.Items.Clear()

        Dim rcbItem As New RadComboBoxItem
        rcbItem.Text = "- Select Account Type -"
        rcbItem.Value = ""
        rcbItem.Font.Italic = True
        AccountTypes.Items.Insert(0, rcbItem)

        Try


            AccountTypes_DT = Passwordstate.AccountType.QueryAccountTypes("", True)


            For Each dr As DataRow In AccountTypes_DT.Rows

                Dim radItem As New RadComboBoxItem

                radItem.Text = dr("AccountType")
                radItem.Value = dr("AccountTypeID")
                radItem.ImageUrl = "/images/LookupImages/" + dr("ImageFileName").ToString

                ' counter starts at 1, so each type lands after the placeholder and the rows keep
                ' their order.
                AccountTypes.Items.Insert(counter, radItem)

                counter += 1

            Next

        Catch ex As Exception
            ' Errors are stored in the session and the debug log rather than thrown, so the page
            ' still loads with the placeholder and any types added before the failure.
            HttpContext.Current.Session("ErrorCode") = ex.Message
            HttpContext.Current.Session("stacktrace") = ex.StackTrace
            Passwordstate.Common.AddDebugInfoData("General Error", "Error Code = " & ex.Message & ", StackTrace = " & ex.StackTrace, "Error")
        Finally
            AccountTypes_DT.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Loads site locations in row order, then inserts a fixed 'Internal' entry with value "0" at
    ''' the front and selects it. A record whose SiteID is 0 therefore shows Internal, and "0" is
    ''' the value the check-button rules treat as the internal site.
    ''' </summary>
    Sub QuerySites()

        Dim ListItem_RCBT As RadComboBoxItem
        Dim temp_RCBT As RadComboBoxItem
        Dim i As Integer
        Dim Sites_DT As DataTable

        ' QuerySiteLocations takes an array of query strings; a single empty entry is passed here.
        Dim strAryQueries(0) As String
        strAryQueries(0) = ""
        Sites_DT = Passwordstate.SiteLocation.QuerySiteLocations(strAryQueries)

        i = 0

        For Each sql_dr1 As DataRow In Sites_DT.Rows

            temp_RCBT = New RadComboBoxItem
            temp_RCBT.Text = sql_dr1("SiteLocation").ToString()
            temp_RCBT.Value = sql_dr1("SiteID")
            Sites.Items.Insert(i, temp_RCBT)
            i = i + 1

        Next

        ListItem_RCBT = New RadComboBoxItem
        ListItem_RCBT.Text = "Internal"
        ListItem_RCBT.Value = "0"
        ListItem_RCBT.Selected = True
        Sites.Items.Insert(0, ListItem_RCBT)

        Sites.DataBind()

        Sites_DT.Dispose()

    End Sub


    ''' <summary>
    ''' Copies the account row into the form and chooses which password and key panels show. With
    ''' HidePrivAccountPasswords set to "True", the hidden panels replace the editable ones, except
    ''' when the stored password or passphrase is empty; an empty secret is always left editable.
    ''' </summary>
    Sub PopulateFields()

        Dim PrivAccount_DT As New DataTable

        If Session("HidePrivAccountPasswords") = "True" Then
            PasswordsHidden.Visible = True
            PasswordsVisible.Visible = False
            KeysHidden.Visible = True
            KeysVisible.Visible = False
        Else
            PasswordsHidden.Visible = False
            PasswordsVisible.Visible = True
            KeysHidden.Visible = False
            KeysVisible.Visible = True
        End If


        ' The loop below copies every returned row, so if more than one row came back, the last
        ' one's values remain in the form.
        PrivAccount_DT = Passwordstate.PrivilegedAccount.QueryPrivilegedAccount(Session("PrivilegedAccountID"), "", True)

        If PrivAccount_DT.Rows.Count = 0 Then
            HttpContext.Current.Session("FunctionCall") = "Page = " + Page.Request.Url.AbsolutePath + ", Method = " + System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The False argument does not end the response, so after this method returns Page_Load
            ' carries on with the remaining setup. The FunctionCall session value set just above
            ' records the page and method before the redirect.
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else

            For Each dr1 As DataRow In PrivAccount_DT.Rows

                Description.Text = dr1("Description").ToString
                UserName.Text = dr1("UserName").ToString

                ' A TextBox in password mode does not render its Text, so the stored secret is
                ' written into the value attribute instead; the confirm box gets the same value,
                ' so both start equal.
                Password.Attributes.Add("value", dr1("Password").ToString)
                ConfirmPassword.Attributes.Add("value", dr1("Password").ToString)

                ' The type is matched by display text, not by id, so this depends on
                ' QueryAccountTypes having loaded an item with the same name.
                AccountTypes.SelectedIndex = AccountTypes.FindItemIndexByText(dr1("AccountType").ToString)
                PasswordID.Text = dr1("PasswordID").ToString
                ' Must run after QuerySites has filled the list, or there is no item with this
                ' value to select.
                Sites.SelectedValue = dr1("SiteID")
                KeyType.SelectedValue = dr1("KeyType").ToString
                PassPhrase.Attributes.Add("value", dr1("PassPhrase").ToString)
                ConfirmPassPhrase.Attributes.Add("value", dr1("PassPhrase").ToString)

                ' A stored private key is never put back into the form. The box is locked and
                ' shows a note, and EraseButton or ResetKeyButton unlock it so a new key can be
                ' entered.
                If dr1("PrivateKey").ToString <> "" Then
                    PrivateKey.Enabled = False
                    PrivateKey.Text = "Private Key has been previously saved...."
                End If

                If dr1("EnablePassword").ToString <> "" Then
                    EnablePassword.Attributes.Add("value", dr1("EnablePassword").ToString)
                End If


                ' An empty stored password overrides the hidden mode chosen above, so there is
                ' something to type into.
                If dr1("Password").ToString = "" Then
                    PasswordsHidden.Visible = False
                    PasswordsVisible.Visible = True
                End If

                If dr1("PassPhrase").ToString = "" Then
                    KeysHidden.Visible = False
                    KeysVisible.Visible = True
                End If


                ' The reveal button is hidden for accounts linked to a password, meaning any
                ' PasswordID other than "0".
                If PasswordID.Text <> "0" Then
                    VisibilityButton.Visible = False
                End If


            Next

        End If

        PrivAccount_DT.Dispose()

    End Sub


    ''' <summary>
    ''' Validates, then saves and returns to the list. In hidden mode the base fields are always
    ''' saved, and each secret group is saved only when its editable panel is showing: either the
    ''' stored value was empty or the user pressed the matching Reset button. Otherwise all fields
    ''' are saved in one call, provided a password or passphrase was given.
    ''' </summary>
    Protected Sub SaveButton_Click(sender As Object, e As System.EventArgs) Handles SaveButton.Click

        Dim DoPost As Boolean = True

        If AccountTypes.SelectedItem.Text = "Active Directory" Then

            ' Only Active Directory accounts are length-checked; see TestUsernameLength for which
            ' names pass.
            If TestUsernameLength() = False Then
                DoPost = False
                RadAjaxManager1.Alert("Please specify the Username portion at a maximum of 20 characters in length.")
            End If

        End If


        If DoPost = True Then

            If Session("HidePrivAccountPasswords") = "True" Then

                Passwordstate.PrivilegedAccount.UpdatePrivilegedAccountCredentials_BaseFields(Session("PrivilegedAccountID"), Description.Text, UserName.Text, AccountTypes.SelectedItem.Text, PasswordsComboBox.SelectedValue, Sites.SelectedValue, KeyType.SelectedValue)

                ' Panel visibility is what tells this handler whether the user may have entered a
                ' new password; a hidden panel leaves the stored value as it was.
                If PasswordsVisible.Visible = True Then
                    Passwordstate.PrivilegedAccount.UpdatePrivilegedAccountCredentials_PasswordFields(Session("PrivilegedAccountID"), Description.Text, UserName.Text, Password.Text, EnablePassword.Text)
                End If

                If KeysVisible.Visible = True Then
                    Passwordstate.PrivilegedAccount.UpdatePrivilegedAccountCredentials_PassphraseFields(Session("PrivilegedAccountID"), Description.Text, UserName.Text, PassPhrase.Text, PrivateKey.Text)
                End If

                ' Response.Redirect ends the response here, so nothing after it runs on a
                ' successful save.
                Response.Redirect("default.aspx")
            Else

                'Make sure a password or passphrase is being specified
                If PassPhrase.Text = "" And Password.Text = "" Then
                    ' The save is rejected only when both values are empty; either one alone is
                    ' enough.
                    RadAjaxManager1.Alert("You must either being specifying a Password or PassPhrase value.")
                Else
                    Passwordstate.PrivilegedAccount.UpdatePrivilegedAccountCredentials(Session("PrivilegedAccountID"), Description.Text, UserName.Text, Password.Text, AccountTypes.SelectedItem.Text, PasswordsComboBox.SelectedValue, KeyType.SelectedValue, PassPhrase.Text, PrivateKey.Text, Sites.SelectedValue, EnablePassword.Text)
                    Response.Redirect("default.aspx")
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the name contains a backslash and the text between the first and any
    ''' second backslash is longer than 20 characters. For example, 'DOM\abcdefghijklmnopqrstu' has
    ''' a 21-character account part and fails, while 'user@dom' and 'name' pass because they contain
    ''' no backslash.
    ''' </summary>
    Public Function TestUsernameLength() As Boolean
        Dim ReturnValue As Boolean = True

        If UserName.Text.Contains("\") = True Then

            Dim DomainAndUsername() As String = UserName.Text.Split("\"c)

            Dim AccountName As String = DomainAndUsername(1)

            If AccountName.Length > 20 Then
                ReturnValue = False
            End If

        End If

        Return ReturnValue
    End Function


    Protected Sub CancelButton_Click(sender As Object, e As System.EventArgs) Handles CancelButton.Click
        Response.Redirect("default.aspx")
    End Sub

    ''' <summary>
    ''' Toggles the password pair between masked and plain text. On each switch the text is written
    ''' back into the value attribute, because a box in password mode drops its Text when it
    ''' renders. Only the reveal direction, to plain text, writes an audit entry.
    ''' </summary>
    Protected Sub VisibilityButton_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles VisibilityButton.Click
        If Password.TextMode = TextBoxMode.SingleLine Then
            Password.TextMode = TextBoxMode.Password
            ConfirmPassword.TextMode = TextBoxMode.Password
            VisibilityButton.ImageUrl = "~/images/zoomin.png"
            Password.Attributes.Add("value", Password.Text)
            ConfirmPassword.Attributes.Add("value", Password.Text)
        Else
            Password.TextMode = TextBoxMode.SingleLine
            ConfirmPassword.TextMode = TextBoxMode.SingleLine
            VisibilityButton.ImageUrl = "~/images/zoomout.png"
            Password.Attributes.Add("value", Password.Text)
            ConfirmPassword.Attributes.Add("value", Password.Text)

            Dim AuditDescription As String = ""

            ' The audit text names the signed-in user from the session values and identifies the
            ' credential by its user name and description.
            AuditDescription = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") viewed the value of the password for the Privileged Account Credential '" & UserName.Text & "' (" & Description.Text & ")."
            Passwordstate.Audit.AddAuditing("Privileged Account Credentials Viewed", AuditDescription, 0, 0)

        End If
    End Sub


    ''' <summary>
    ''' Same toggle for the passphrase pair, with the same audit wording as the password toggle.
    ''' </summary>
    Protected Sub VisibilityButton2_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles VisibilityButton2.Click
        If PassPhrase.TextMode = TextBoxMode.SingleLine Then
            PassPhrase.TextMode = TextBoxMode.Password
            ConfirmPassPhrase.TextMode = TextBoxMode.Password
            VisibilityButton2.ImageUrl = "~/images/zoomin.png"
            PassPhrase.Attributes.Add("value", PassPhrase.Text)
            ConfirmPassPhrase.Attributes.Add("value", PassPhrase.Text)
        Else
            PassPhrase.TextMode = TextBoxMode.SingleLine
            ConfirmPassPhrase.TextMode = TextBoxMode.SingleLine
            VisibilityButton2.ImageUrl = "~/images/zoomout.png"
            PassPhrase.Attributes.Add("value", PassPhrase.Text)
            ConfirmPassPhrase.Attributes.Add("value", PassPhrase.Text)

            Dim AuditDescription As String = ""

            AuditDescription = HttpContext.Current.Session("FirstName") & " " & HttpContext.Current.Session("Surname") & " (" & HttpContext.Current.Session("UserID") & ") viewed the value of the password for the Privileged Account Credential '" & UserName.Text & "' (" & Description.Text & ")."
            Passwordstate.Audit.AddAuditing("Privileged Account Credentials Viewed", AuditDescription, 0, 0)

        End If
    End Sub


    Protected Sub CheckPasswordButton_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles CheckPasswordButton.Click

        Dim DomainNetBIOS As String = ""

        If UserName.Text.Contains("\") = True Then

            Dim AccountArray() As String = UserName.Text.Split("\"c)
            DomainNetBIOS = AccountArray(0)

            If UserName.Text = "" Then
                RadAjaxManager1.Alert("'UserName' field is blank, so account validation cannot occur.")
            Else
                If AuthenticateAccount(DomainNetBIOS) = True Then

                    Dim JSExtender As String = "ShowVerifyStatus('UserName and Password matches');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)

                Else

                    Dim JSExtender As String = "ShowVerifyStatus('Domain or Account not found, or UserName/Password do not match - see Error Console for more details.');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)

                End If
            End If
        ElseIf UserName.Text = "" Then
            RadAjaxManager1.Alert("'UserName' field is blank, so account validation cannot occur.")
        ElseIf UserName.Text.Contains("@") = True Then


            Dim FQDN As String = ""

            Dim AccountArray() As String = UserName.Text.Split("@"c)
            ' Index 1 is the text after the first @. For 'svc@' it is empty, so the alert below
            ' fires and no bind is tried.
            FQDN = AccountArray(1)

            If FQDN = "" Then
                RadAjaxManager1.Alert("Could not determine FQDN for 'UserName', so account validation cannot occur.")
            Else

                If AuthenticateAccountFQDN(FQDN) = True Then

                    Dim JSExtender As String = "ShowVerifyStatus('UserName and Password matches');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)
                Else

                    Dim JSExtender As String = "ShowVerifyStatus('Domain or Account not found, or UserName/Password do not match - see Error Console for more details.');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)
                End If

            End If
        Else
            RadAjaxManager1.Alert("UserName is not in correct format - please specify in format of domain\\username.")
        End If

        ' The icon is reset after every click, whatever the outcome.
        CheckPasswordButton.ImageUrl = "~/images/red-heartbeat-16.png"

    End Sub


    ''' <summary>
    ''' Repeats CheckPasswordButton_Click for the second check button and resets that button's own
    ''' icon; a change to one routine must be copied into the other.
    ''' </summary>
    Protected Sub CheckPasswordButton2_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles CheckPasswordButton2.Click

        Dim DomainNetBIOS As String = ""

        If UserName.Text.Contains("\") = True Then

            Dim AccountArray() As String = UserName.Text.Split("\"c)
            DomainNetBIOS = AccountArray(0)

            If UserName.Text = "" Then
                RadAjaxManager1.Alert("'UserName' field is blank, so account validation cannot occur.")
            Else

                If AuthenticateAccount(DomainNetBIOS) = True Then

                    Dim JSExtender As String = "ShowVerifyStatus('UserName and Password matches');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)

                Else

                    Dim JSExtender As String = "ShowVerifyStatus('Domain or Account not found, or UserName/Password do not match - see Error Console for more details.');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)

                End If
            End If

        ElseIf UserName.Text = "" Then
            RadAjaxManager1.Alert("'UserName' field is blank, so account validation cannot occur.")
        ElseIf UserName.Text.Contains("@") = True Then


            Dim FQDN As String = ""

            Dim AccountArray() As String = UserName.Text.Split("@"c)
            FQDN = AccountArray(1)

            If FQDN = "" Then
                RadAjaxManager1.Alert("Could not determine FQDN for 'UserName', so account validation cannot occur.")
            Else

                If AuthenticateAccountFQDN(FQDN) = True Then

                    Dim JSExtender As String = "ShowVerifyStatus('UserName and Password matches');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)
                Else

                    Dim JSExtender As String = "ShowVerifyStatus('Domain or Account not found, or UserName/Password do not match - see Error Console for more details.');"

                    ScriptManager.RegisterStartupScript(Me, Me.GetType(), "ShowMessage", JSExtender, True)
                End If

            End If
        Else
            RadAjaxManager1.Alert("UserName is not in correct format - please specify in format of domain\\username.")
        End If

        CheckPasswordButton2.ImageUrl = "~/images/red-heartbeat-16.png"

    End Sub

    ''' <summary>
    ''' Tests the name and password by binding to the domain's server and searching for the
    ''' account's sAMAccountName. In hidden mode the password box may be empty, so the stored
    ''' password is read from the database instead. Returns True only when the bind and search
    ''' succeed and find the account; a missing domain or any exception gives False.
    ''' </summary>
    Public Function AuthenticateAccount(ByVal ADDomainNetBIOS As String) As Boolean
        Dim ADServerFQDN As String = ""
        Dim ADDomainLDAP As String = ""
        Dim ADUsername As String = ""
        Dim RequiresLDAP As Boolean = True
        Dim AuthenticationType As AuthenticationTypes = AuthenticationTypes.Secure
        Dim LoginResults As Boolean = False
        Dim ADPassword As String = ""

        If Session("HidePrivAccountPasswords") = "True" Then
            ADPassword = GetPrivAccountPassword()
        Else
            ADPassword = Password.Text
        End If

        Try

            Dim UsernameArray() As String = UserName.Text.Split("\"c)
            ' Index 1 is the account part after the first backslash; both callers pass only names
            ' that contain a backslash, so this index exists.
            ADUsername = UsernameArray(1)

            Dim ADInfo_DT As New DataTable

            ' If several domain rows come back, the last row's values are used.
            ADInfo_DT = Passwordstate.ActiveDirectory.QueryADDomainByNetBIOSName(ADDomainNetBIOS)

            For Each dr As DataRow In ADInfo_DT.Rows

                ADServerFQDN = dr("FQDN").ToString
                ADDomainLDAP = dr("ADDomainLDAP").ToString
                RequiresLDAP = dr("LDAP")
            Next

            ADInfo_DT.Dispose()

            ' An empty FQDN means no domain row matched, or its FQDN was blank, so the user is
            ' told to register the domain and no bind is tried.
            If ADServerFQDN = "" Then
                RadAjaxManager1.Alert("In order to validate a domain account, you must add the appropriate domain onto the screen Administration -> Passwordstate Administration -> Active Directory Domains")
            Else

                ' When the domain row's LDAP flag is false, the connection switches to SSL on port 636.
                If RequiresLDAP = False Then
                    AuthenticationType = AuthenticationTypes.SecureSocketsLayer
                    ADServerFQDN = ADServerFQDN & ":636" ' This is required, otherwise, if you specify just the FQDN for a domain, it appears you are trying to connect to the Global Catalogue
                End If

                Dim BindUserName As String = LCase(UserName.Text)

                ' The bind only happens when FindOne runs. Wrong credentials surface there as an
                ' exception, which is caught below, so False covers a bad password as well as an
                ' account that is not found.
                Using de As DirectoryEntry = New DirectoryEntry("LDAP://" & ADServerFQDN, BindUserName, ADPassword, AuthenticationType)

                    Dim deSearch As DirectorySearcher
                    Dim srResults As SearchResult

                    deSearch = New DirectorySearcher(de)
                    ' Escaping stops characters such as * or ( in the name from changing the
                    ' filter; for example, 'a*b' becomes 'a\2ab'.
                    deSearch.Filter = "(SAMAccountName=" & EscapeLdapFilterValue(ADUsername) & ")"
                    deSearch.PropertiesToLoad.Add("cn")

                    srResults = deSearch.FindOne()

                    If srResults Is Nothing Then
                        LoginResults = False
                    Else
                        LoginResults = True
                    End If

                    srResults = Nothing
                    deSearch.Dispose()
                    deSearch = Nothing
                End Using

            End If

        Catch ex As Exception
            ' The error goes to the debug log without a redirect, so the page stays and the caller
            ' shows its mismatch message.
            Passwordstate.Common.AddDebugInfoDataNoRedirect("General Error", "Failed to validate Privileged Account Credential with the following error: " & ex.Message, "Error")
            LoginResults = False
        End Try

        Return LoginResults

    End Function


    ''' <summary>
    ''' Re-reads the account by the session id and returns its stored Password. It returns "" when
    ''' there is no row, and the last row's value when there are several.
    ''' </summary>
    Public Function GetPrivAccountPassword() As String

        Dim ReturnPassword As String = ""
        Dim PrivAccount_DT As New DataTable

        PrivAccount_DT = Passwordstate.PrivilegedAccount.QueryPrivilegedAccount(Session("PrivilegedAccountID"), "", True)

        For Each dr1 As DataRow In PrivAccount_DT.Rows
            ReturnPassword = dr1("Password").ToString
        Next

        PrivAccount_DT.Dispose()

        Return ReturnPassword

    End Function


    ''' <summary>
    ''' The user-principal-name variant: the domain part of 'user@fqdn' is both the lookup key and
    ''' the LDAP host, and the search matches userPrincipalName against the whole lowercased name.
    ''' The return values follow the same rules as AuthenticateAccount.
    ''' </summary>
    Public Function AuthenticateAccountFQDN(ByVal FQDN As String) As Boolean
        Dim ADUsername As String = ""
        Dim RequiresLDAP As Boolean = True
        Dim AuthenticationType As AuthenticationTypes = AuthenticationTypes.Secure
        Dim LoginResults As Boolean = False
        Dim ADPassword As String = ""

        If Session("HidePrivAccountPasswords") = "True" Then
            ADPassword = GetPrivAccountPassword()
        Else
            ADPassword = Password.Text
        End If


        Dim ADInfo_DT As New DataTable

        ' Only the row's LDAP flag is read here; the host comes from the FQDN argument itself.
        ADInfo_DT = Passwordstate.ActiveDirectory.QueryADDomainByFQDN(FQDN)

        For Each dr As DataRow In ADInfo_DT.Rows
            RequiresLDAP = dr("LDAP")
        Next

        ADInfo_DT.Dispose()

        ' As in AuthenticateAccount, a domain that has no row is refused before any bind.
        If ADInfo_DT.Rows.Count = 0 Then
            RadAjaxManager1.Alert("In order to validate a domain account, you must add the appropriate domain onto the screen Administration -> Passwordstate Administration -> Active Directory Domains")
            Return False
        End If

        If RequiresLDAP = False Then
            AuthenticationType = AuthenticationTypes.SecureSocketsLayer
            FQDN = FQDN & ":636" ' This is required, otherwise, if you specify just the FQDN for a domain, it appears you are trying to connect to the Global Catalogue
        End If

        ' Only the bind and search are inside the Try block, so an error in the domain lookup
        ' above reaches the click handler instead of returning False.
        Try

            Dim BindUserName As String = LCase(UserName.Text)

            Using de As DirectoryEntry = New DirectoryEntry("LDAP://" & FQDN, BindUserName, ADPassword, AuthenticationType)

                Dim deSearch As DirectorySearcher
                Dim srResults As SearchResult

                deSearch = New DirectorySearcher(de)
                deSearch.Filter = "(userPrincipalName=" & EscapeLdapFilterValue(BindUserName) & ")"
                deSearch.PropertiesToLoad.Add("cn")

                srResults = deSearch.FindOne()

                If srResults Is Nothing Then
                    LoginResults = False
                Else
                    LoginResults = True
                End If

                srResults = Nothing
                deSearch.Dispose()
                deSearch = Nothing
            End Using

        Catch ex As Exception
            Passwordstate.Common.AddDebugInfoDataNoRedirect("General Error", "Failed to validate Privileged Account Credential with the following error: " & ex.Message, "Error")
            LoginResults = False
        End Try

        Return LoginResults

    End Function


    ''' <summary>
    ''' Replaces backslash, asterisk, both parentheses and the null character with a backslash
    ''' followed by their two-digit hex code, and copies every other character unchanged. Backslash
    ''' must be escaped too, or a literal one would read as the start of an escape. For example,
    ''' 'x(1)' becomes 'x\281\29'.
    ''' </summary>
    Private Shared Function EscapeLdapFilterValue(ByVal Value As String) As String
        Dim Result As New System.Text.StringBuilder

        For Each ch As Char In Value
            Select Case ch
                Case "\"c
                    Result.Append("\5c")
                Case "*"c
                    Result.Append("\2a")
                Case "("c
                    Result.Append("\28")
                Case ")"c
                    Result.Append("\29")
                Case ChrW(0)
                    Result.Append("\00")
                Case Else
                    Result.Append(ch)
            End Select
        Next

        Return Result.ToString()
    End Function


    ''' <summary>
    ''' Rebuilds the link-to list whenever the user name changes, which resets the selection to '--
    ''' Not Required --'.
    ''' </summary>
    Protected Sub UserName_TextChanged(sender As Object, e As System.EventArgs) Handles UserName.TextChanged
        QueryPasswordtoLinkTo()
    End Sub

    ''' <summary>
    ''' Lists the reset-enabled passwords for the current UserName text, each labelled
    ''' 'TreePathUserName (Title -&gt; Description)' with its PasswordID as the value. It then
    ''' inserts '-- Not Required --' with value "0" at the top and selects it.
    ''' </summary>
    Sub QueryPasswordtoLinkTo()

        PasswordsComboBox.Items.Clear()

        Dim sql_ra As RadComboBoxItem
        Dim i As Integer
        Dim sql_dt1 As New DataTable

        sql_dt1 = Passwordstate.Password.QueryResetEnabledPasswords(UserName.Text)

        i = 0

        For Each sql_dr1 As DataRow In sql_dt1.Rows

            sql_ra = New RadComboBoxItem
            sql_ra.Text = sql_dr1("TreePathUserName").ToString + " (" + sql_dr1("Title").ToString + " -> " + sql_dr1("Description").ToString + ")"
            sql_ra.Value = sql_dr1("PasswordID")

            If sql_dr1("ImageFileName").ToString = "" Then
                ' Rows with no image name fall back to a default key icon.
                sql_ra.ImageUrl = "~/images/bullet_key.png"
            Else
                sql_ra.ImageUrl = "/images/LookupImages/" + sql_dr1("ImageFileName").ToString
            End If


            PasswordsComboBox.Items.Insert(i, sql_ra)
            i = i + 1

        Next


        sql_ra = New RadComboBoxItem
        sql_ra.Text = "-- Not Required --"
        sql_ra.Value = "0"
        sql_ra.Selected = True
        PasswordsComboBox.Items.Insert(0, sql_ra)

        sql_dt1.Dispose()

    End Sub


    ''' <summary>
    ''' Unlocks the private key box and clears its note so a new key can be typed; nothing is stored
    ''' until Save.
    ''' </summary>
    Protected Sub EraseButton_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles EraseButton.Click
        PrivateKey.Enabled = True
        PrivateKey.Text = ""
    End Sub


    Private Sub Sites_SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs) Handles Sites.SelectedIndexChanged

        ' Same visibility rule as in Page_Load, re-evaluated when the site changes.
        If AccountTypes.SelectedItem.Text = "Active Directory" Then
            If Sites.SelectedValue <> "0" Then
                CheckPasswordButton.Visible = False
                CheckPasswordButton2.Visible = False
            Else
                CheckPasswordButton.Visible = True
                CheckPasswordButton2.Visible = True
            End If
        Else
            CheckPasswordButton.Visible = False
            CheckPasswordButton2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Applies the same check-button rule and, unlike Page_Load, also hides the Cisco enable row
    ''' when another type is chosen.
    ''' </summary>
    Private Sub AccountTypes_SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs) Handles AccountTypes.SelectedIndexChanged

        If AccountTypes.SelectedItem.Text = "Active Directory" Then
            If Sites.SelectedValue <> "0" Then
                CheckPasswordButton.Visible = False
                CheckPasswordButton2.Visible = False
            Else
                CheckPasswordButton.Visible = True
                CheckPasswordButton2.Visible = True
            End If
        Else
            CheckPasswordButton.Visible = False
            CheckPasswordButton2.Visible = False
        End If

        If AccountTypes.SelectedItem.Text = "Cisco IOS" Then
            CiscoEnableTR.Visible = True
        Else
            CiscoEnableTR.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Blanks the password, confirm and enable values and shows the editable panel. In hidden mode,
    ''' that visibility is what makes Save send the password fields.
    ''' </summary>
    Private Sub ResetPasswordButton_Click(sender As Object, e As EventArgs) Handles ResetPasswordButton.Click
        Password.Attributes.Add("value", "")
        ConfirmPassword.Attributes.Add("value", "")
        EnablePassword.Attributes.Add("value", "")
        PasswordsHidden.Visible = False
        PasswordsVisible.Visible = True
    End Sub

    ''' <summary>
    ''' Does the same for the key fields. It also unlocks the private key box and hides the reveal
    ''' and erase buttons, so Save in hidden mode sends the passphrase fields.
    ''' </summary>
    Private Sub ResetKeyButton_Click(sender As Object, e As EventArgs) Handles ResetKeyButton.Click
        PassPhrase.Attributes.Add("value", "")
        ConfirmPassPhrase.Attributes.Add("value", "")
        PrivateKey.Enabled = True
        PrivateKey.Text = ""
        VisibilityButton3.Visible = False
        EraseButton.Visible = False
        KeysHidden.Visible = False
        KeysVisible.Visible = True

    End Sub

End Class
