Imports Xunit

''' <summary>Save and Cancel (SaveButton_Click, CancelButton_Click) in both modes, with their rules.</summary>
Public Class SaveTests

    Private Const Notice As String = "Private Key has been previously saved...."

    Public Sub New()
        SiteDatabase.Reset()
    End Sub

    Private Shared Function Row(ByVal Columns As String, ByVal AccountID As Integer) As String
        Return SiteDatabase.Value("SELECT CONCAT_WS('|', " & Columns & ") FROM PrivilegedAccounts WHERE PrivilegedAccountID = @ID", "@ID", AccountID)
    End Function

    <Fact>
    Public Sub Save_WritesEveryFieldAndReturnsToTheList()
        Dim Page As SiteClient = SiteClient.OpenEditor(2).PostBack("SaveButton",
            "Description", "Edge switch", "UserName", "netops", "Password", "New-pass1", "ConfirmPassword", "New-pass1",
            "EnablePassword", "New-enable1", "Sites", "2", "KeyType", "Putty", "PassPhrase", "phrase1", "ConfirmPassPhrase", "phrase1", "PrivateKey", "KEY-1")

        Assert.Equal("/admin/privilegedaccounts/default.aspx", Page.Path)
        Assert.Equal("Edge switch|netops|New-pass1|New-enable1|Cisco IOS|0|2|Putty|phrase1|KEY-1",
            Row("Description, UserName, Password, EnablePassword, AccountType, PasswordID, SiteID, KeyType, PassPhrase, PrivateKey", 2))
    End Sub

    <Fact>
    Public Sub Save_KeepsAStoredKeyBehindItsNotice()
        SiteClient.OpenEditor(3).PostBack("SaveButton", "Description", "Renamed", "PassPhrase", "key-phrase", "ConfirmPassPhrase", "key-phrase")

        Assert.StartsWith("Renamed|-----BEGIN OPENSSH PRIVATE KEY-----", Row("Description, PrivateKey", 3))
    End Sub

    <Fact>
    Public Sub Save_RefusesALongDomainUserNameOrNoSecret()
        Dim Page As SiteClient = SiteClient.OpenEditor(1).PostBack("SaveButton", "UserName", "corp\abcdefghijklmnopqrstu")
        Assert.Equal("/admin/privilegedaccounts/edit.aspx", Page.Path)
        Assert.Contains("Please specify the Username portion at a maximum of 20 characters in length.", Page.Alerts())

        ' Twenty characters are allowed, and the empty key field saves no key.
        SiteClient.OpenEditor(1).PostBack("SaveButton", "UserName", "corp\abcdefghijklmnopqrst")
        Assert.Equal("corp\abcdefghijklmnopqrst|", Row("UserName, PrivateKey", 1))

        Page = SiteClient.OpenEditor(1).PostBack("SaveButton", "Description", "No secret", "Password", "", "ConfirmPassword", "")
        Assert.Contains("You must either being specifying a Password or PassPhrase value.", Page.Alerts())
        Assert.Equal("Domain discovery account", Row("Description", 1))
    End Sub

    <Fact>
    Public Sub SaveHidden_WritesBaseFieldsAndKeepsHiddenSecrets()
        SiteDatabase.Execute("UPDATE SystemSettings SET HidePrivAccountPasswords = TRUE")
        Dim Page As SiteClient = SiteClient.OpenEditor(3)
        Assert.False(Page.FormFields().ContainsKey("PassPhrase"))

        Page.PostBack("SaveButton", "Description", "Hidden save", "PasswordsComboBox", "0", "Password", "Set-now1", "ConfirmPassword", "Set-now1")

        Assert.Equal("/admin/privilegedaccounts/default.aspx", Page.Path)
        ' Nothing was stored for the password, so its fields were shown and are saved.
        Assert.StartsWith("Hidden save|0|Set-now1|key-phrase|-----BEGIN", Row("Description, PasswordID, Password, PassPhrase, PrivateKey", 3))
    End Sub

    <Fact>
    Public Sub Cancel_ReturnsToTheListWithoutSaving()
        Dim Page As SiteClient = SiteClient.OpenEditor(1).PostBack("CancelButton", "Description", "Not saved")

        Assert.Equal("/admin/privilegedaccounts/default.aspx", Page.Path)
        Assert.Equal("Domain discovery account", Row("Description", 1))
    End Sub

End Class
