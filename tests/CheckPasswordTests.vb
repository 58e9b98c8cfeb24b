Imports Xunit

''' <summary>
''' Checking the password against Active Directory (CheckPasswordButton_Click, CheckPasswordButton2_Click,
''' AuthenticateAccount, AuthenticateAccountFQDN) through the local Samba domain controller.
''' </summary>
Public Class CheckPasswordTests

    Private Const Matches As String = "UserName and Password matches"
    Private Const NotFound As String = "Domain or Account not found, or UserName/Password do not match - see Error Console for more details."
    Private Const DomainMissing As String = "In order to validate a domain account, you must add the appropriate domain onto the screen Administration -> Passwordstate Administration -> Active Directory Domains"

    Public Sub New()
        SiteDatabase.Reset()
    End Sub

    Private Shared Function ErrorCount() As String
        Return SiteDatabase.Value("SELECT COUNT(*) FROM ErrorConsole WHERE Details LIKE 'Failed to validate Privileged Account Credential%'")
    End Function

    <Fact>
    Public Sub Check_DomainUserMatchesOnlyTheRightPassword()
        Dim Page As SiteClient = SiteClient.OpenEditor(1)
        Assert.Contains("ShowADCheckImage();", Page.Element("CheckPasswordButton"))

        Page.Click("CheckPasswordButton")
        Assert.Equal(Matches, Page.VerifyStatus())
        Assert.Contains("red-heartbeat-16.png", Page.Element("CheckPasswordButton"))
        Assert.Equal("0", ErrorCount())

        Page.Click("CheckPasswordButton", "Password", "Wrong-pass1", "ConfirmPassword", "Wrong-pass1")
        Assert.Equal(NotFound, Page.VerifyStatus())
        Assert.Equal("1", ErrorCount())
    End Sub

    <Fact>
    Public Sub CheckHidden_UsesTheStoredPassword()
        SiteDatabase.Execute("UPDATE SystemSettings SET HidePrivAccountPasswords = TRUE")
        Dim Page As SiteClient = SiteClient.OpenEditor(1)
        Assert.Contains("ShowADCheckImage2();", Page.Element("CheckPasswordButton2"))

        Assert.Equal(Matches, Page.Click("CheckPasswordButton2").VerifyStatus())

        SiteDatabase.Execute("UPDATE PrivilegedAccounts SET Password = 'Wrong-pass1' WHERE PrivilegedAccountID = 1")
        Assert.Equal(NotFound, Page.Click("CheckPasswordButton2").VerifyStatus())
        Assert.Equal("1", ErrorCount())

        ' The stored password is bound only against a registered domain.
        Assert.Contains(DomainMissing, Page.Click("CheckPasswordButton2", "UserName", "jsmith@localhost:389").Alerts())
        Assert.Equal(NotFound, Page.VerifyStatus())
        Assert.Equal("1", ErrorCount())
    End Sub

    <Fact>
    Public Sub Check_AlertsForUserNamesItCannotCheck()
        Dim Page As SiteClient = SiteClient.OpenEditor(1)

        Assert.Contains(DomainMissing, Page.Click("CheckPasswordButton", "UserName", "other\jsmith").Alerts())
        Assert.Contains("'UserName' field is blank, so account validation cannot occur.", Page.Click("CheckPasswordButton", "UserName", "").Alerts())
        Assert.Contains("UserName is not in correct format - please specify in format of domain\\username.", Page.Click("CheckPasswordButton", "UserName", "jsmith").Alerts())
        Assert.Contains("Could not determine FQDN for 'UserName', so account validation cannot occur.", Page.Click("CheckPasswordButton", "UserName", "jsmith@").Alerts())
    End Sub

    <Fact>
    Public Sub Check_UserPrincipalNameMatchesOnlyTheRightPassword()
        Dim Page As SiteClient = SiteClient.OpenEditor(1)

        Assert.Equal(Matches, Page.Click("CheckPasswordButton", "UserName", "jsmith@localhost:3268").VerifyStatus())
        Assert.Equal(NotFound, Page.Click("CheckPasswordButton", "UserName", "jsmith@localhost:3268", "Password", "Wrong-pass1", "ConfirmPassword", "Wrong-pass1").VerifyStatus())
        Assert.Equal("1", ErrorCount())
    End Sub

    <Fact>
    Public Sub Check_RepeatedChecksKeepTheSiteServing()
        ' Mono's own directory classes brought the whole server down within a few hundred checks.
        Dim Page As SiteClient = SiteClient.OpenEditor(1)
        For i As Integer = 1 To 2000
            Dim Password As String = If(i Mod 2 = 0, "Winter-2026!x", "Wrong-pass1")
            Page.Click("CheckPasswordButton", "UserName", If(i Mod 4 < 2, "corp\jsmith", "jsmith@localhost:3268"), "Password", Password, "ConfirmPassword", Password)
            Assert.Equal(If(i Mod 2 = 0, Matches, NotFound), Page.VerifyStatus())
        Next
        Assert.Equal("/admin/privilegedaccounts/edit.aspx", SiteClient.OpenEditor(1).Path)
    End Sub

End Class
