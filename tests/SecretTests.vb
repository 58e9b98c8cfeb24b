Imports Xunit

''' <summary>Revealing, resetting, erasing and viewing secrets, with the audit of each reveal.</summary>
Public Class SecretTests

    Public Sub New()
        SiteDatabase.Reset()
    End Sub

    Private Shared Function AuditCount() As String
        Return SiteDatabase.Value("SELECT COUNT(*) FROM Auditing WHERE Activity = 'Privileged Account Credentials Viewed' AND UserID = 'jadmin'")
    End Function

    <Fact>
    Public Sub Reveal_ShowsThePasswordAndAuditsOnlyTheReveal()
        Dim Page As SiteClient = SiteClient.OpenEditor(1).Click("VisibilityButton")
        Assert.Contains("type=""text""", Page.Element("Password"))
        Assert.Equal("Winter-2026!x", Page.FormFields()("ConfirmPassword"))
        Assert.Contains("zoomout.png", Page.Element("VisibilityButton"))
        Assert.Equal("1", AuditCount())
        Assert.Contains("Jane Admin (jadmin) viewed the value of the password for the Privileged Account Credential 'corp\jsmith' (Domain discovery account).",
            SiteDatabase.Value("SELECT Description FROM Auditing"))

        Page.Click("VisibilityButton")
        Assert.Contains("type=""password""", Page.Element("Password"))
        Assert.Equal("Winter-2026!x", Page.FormFields()("Password"))
        Assert.Equal("1", AuditCount())
    End Sub

    <Fact>
    Public Sub Reveal_ShowsThePassphraseAndAuditsOnlyTheReveal()
        Dim Page As SiteClient = SiteClient.OpenEditor(3).Click("VisibilityButton2")
        Assert.Contains("type=""text""", Page.Element("PassPhrase"))
        Assert.Equal("key-phrase", Page.FormFields()("ConfirmPassPhrase"))
        Assert.Equal("1", AuditCount())

        Page.Click("VisibilityButton2")
        Assert.Contains("type=""password""", Page.Element("PassPhrase"))
        Assert.Equal("1", AuditCount())
    End Sub

    <Fact>
    Public Sub ViewPrivateKey_ReturnsTheStoredKeyAndAuditsIt()
        Dim Page As SiteClient = SiteClient.OpenEditor(3)
        Assert.Contains("viewPrivateKey();", Page.Element("VisibilityButton3"))
        Assert.Contains("window.open('viewprivatekey.aspx'", Page.Html)

        Page.Open("/admin/privilegedaccounts/viewprivatekey.aspx")
        Assert.StartsWith("-----BEGIN OPENSSH PRIVATE KEY-----", Page.Html)
        Assert.Equal("1", AuditCount())
    End Sub

    <Fact>
    Public Sub ResetHidden_ShowsEmptyFieldsWhoseSaveReplacesTheSecrets()
        SiteDatabase.Execute("UPDATE SystemSettings SET HidePrivAccountPasswords = TRUE")
        SiteDatabase.Execute("UPDATE PrivilegedAccounts SET Password = 'Old-pass1', EnablePassword = 'Old-enable1' WHERE PrivilegedAccountID = 3")
        Dim Page As SiteClient = SiteClient.OpenEditor(3)
        Assert.Equal("", Page.Element("PasswordsVisible"))
        Assert.Equal("", Page.Element("KeysVisible"))

        Page.Click("ResetPasswordButton")
        Assert.Equal("", Page.Element("PasswordsHidden"))
        Assert.Equal("", Page.FormFields()("Password"))
        Page.Click("ResetKeyButton")
        Assert.Equal("", Page.Element("KeysHidden"))
        Assert.Equal("", Page.Element("EraseButton"))
        Assert.DoesNotContain("disabled=", Page.Element("PrivateKey"))

        Page.PostBack("SaveButton", "Password", "Reset-pass1", "ConfirmPassword", "Reset-pass1", "PassPhrase", "new-phrase", "ConfirmPassPhrase", "new-phrase", "PrivateKey", "NEW-KEY")
        Assert.Equal("/admin/privilegedaccounts/default.aspx", Page.Path)
        Assert.Equal("Reset-pass1||new-phrase|NEW-KEY", SiteDatabase.Value("SELECT CONCAT_WS('|', Password, EnablePassword, PassPhrase, PrivateKey) FROM PrivilegedAccounts WHERE PrivilegedAccountID = 3"))
    End Sub

    <Fact>
    Public Sub Erase_EmptiesTheKeyThatSaveThenClears()
        Dim Page As SiteClient = SiteClient.OpenEditor(3).Click("EraseButton")
        Assert.DoesNotContain("disabled=", Page.Element("PrivateKey"))
        Assert.Equal("", Page.FormFields()("PrivateKey"))

        Page.PostBack("SaveButton")
        Assert.Equal("", SiteDatabase.Value("SELECT PrivateKey FROM PrivilegedAccounts WHERE PrivilegedAccountID = 3"))
    End Sub

End Class
