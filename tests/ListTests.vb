Imports Xunit

''' <summary>The lists and tabs: what a user-name, site or account-type change moves, the link, the tab switch.</summary>
Public Class ListTests

    Public Sub New()
        SiteDatabase.Reset()
    End Sub

    <Fact>
    Public Sub UserNameChange_RebuildsTheLinkList()
        Dim Page As SiteClient = SiteClient.OpenEditor(2).PostBack("UserName", "UserName", "root")

        Assert.Matches("(?s)<option value=""0"" selected=""selected"">\s*-- Not Required --\s*</option><option value=""3"">[^<]*Linux root -&gt; Web servers\)", Page.Html)
    End Sub

    <Fact>
    Public Sub SiteAndTypeChanges_MoveTheCheckButtonsAndTheCiscoRow()
        Dim Page As SiteClient = SiteClient.OpenEditor(1).PostBack("Sites", "Sites", "1")
        Assert.Equal("", Page.Element("CheckPasswordButton"))

        Page.PostBack("Sites", "Sites", "0")
        Assert.NotEqual("", Page.Element("CheckPasswordButton"))

        Page.PostBack("AccountTypes", "AccountTypes", "2")
        Assert.Equal("", Page.Element("CheckPasswordButton"))
        Assert.NotEqual("", Page.Element("CiscoEnableTR"))

        Page.PostBack("AccountTypes", "AccountTypes", "1")
        Assert.NotEqual("", Page.Element("CheckPasswordButton"))
        Assert.Equal("", Page.Element("CiscoEnableTR"))

        Page.PostBack("SaveButton")
        Assert.Equal("Active Directory|0", SiteDatabase.Value("SELECT CONCAT_WS('|', AccountType, SiteID) FROM PrivilegedAccounts WHERE PrivilegedAccountID = 1"))
    End Sub

    <Fact>
    Public Sub Link_IsSavedAsThePasswordID()
        Dim Page As SiteClient = SiteClient.OpenEditor(1).PostBack("PasswordsComboBox", "PasswordsComboBox", "1")
        Assert.Equal("1", Page.FormFields()("PasswordsComboBox"))

        Page.PostBack("SaveButton")
        Assert.Equal("1", SiteDatabase.Value("SELECT PasswordID FROM PrivilegedAccounts WHERE PrivilegedAccountID = 1"))
    End Sub

    <Fact>
    Public Sub TabSwitch_KeepsBothTabsFieldsInTheForm()
        Dim Page As SiteClient = SiteClient.OpenEditor(1)
        Assert.Contains("RadTabStrip_Select('RadTabStrip1', 1, 'PrivilegedUserAccountPage,PublicKeyPage')", Page.Html.Replace("&#39;", "'"))
        Assert.Contains("display:none", Page.Element("PublicKeyPage"))

        ' The browser switch sets the tab strip's field; the next postback keeps that tab.
        Page.Click("VisibilityButton2", "RadTabStrip1", "1")
        Assert.Contains("display:none", Page.Element("PrivilegedUserAccountPage"))
        Assert.DoesNotContain("display:none", Page.Element("PublicKeyPage"))

        Page.PostBack("SaveButton", "Description", "From the first tab", "PassPhrase", "from-second", "ConfirmPassPhrase", "from-second")
        Assert.Equal("From the first tab|from-second", SiteDatabase.Value("SELECT CONCAT_WS('|', Description, PassPhrase) FROM PrivilegedAccounts WHERE PrivilegedAccountID = 1"))
    End Sub

End Class
