' Stand-in for the product's sign-in, a service that is not rebuilt here. It has no login page: at the
' start of each session it signs in the user named by the "SignInUserID" app setting and fills the
' session values that the pages read, from that user's row and the settings row.
Imports System.Configuration
Imports System.Web

Public Class SignInModule
    Implements IHttpModule

    Public Sub Init(ByVal app As HttpApplication) Implements IHttpModule.Init
        AddHandler app.PostAcquireRequestState, AddressOf SignIn
    End Sub

    Private Sub SignIn(ByVal sender As Object, ByVal e As EventArgs)
        If HttpContext.Current.Session Is Nothing OrElse HttpContext.Current.Session.IsNewSession = False Then Return

        Dim SignedIn As DataTable = Passwordstate.Database.Query("SELECT u.UserID, u.FirstName, u.Surname, s.HidePrivAccountPasswords, s.PassiveNode FROM Users u, SystemSettings s WHERE u.UserID = @UserID",
            "@UserID", ConfigurationManager.AppSettings("SignInUserID"))
        For Each dr As DataRow In SignedIn.Rows
            For Each Name As String In {"UserID", "FirstName", "Surname", "HidePrivAccountPasswords", "PassiveNode"}
                HttpContext.Current.Session(Name) = dr(Name).ToString
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub

End Class
