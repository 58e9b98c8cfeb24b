Imports System.Web

''' <summary>
''' Opened by viewPrivateKey() on the editor: returns the stored private key of the session's account
''' to a signed-in security administrator, and audits the view like the editor's other reveals.
''' </summary>
Public Class admin_privilegedaccounts_viewprivatekey
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return False
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest

        Passwordstate.Common.QuerySessionStatus(context.Request.Url.AbsolutePath)

        If Passwordstate.SecurityAdmin.QueryIfSecurityAdminRole("PS Privileged Account Credentials") = False Then
            context.Response.Redirect("/error/nonsecurityadmin.aspx", True)
        End If

        context.Response.ContentType = "text/plain"

        For Each dr As DataRow In Passwordstate.PrivilegedAccount.QueryPrivilegedAccount(context.Session("PrivilegedAccountID"), "", True).Rows
            context.Response.Write(dr("PrivateKey").ToString)

            Dim AuditDescription As String = context.Session("FirstName") & " " & context.Session("Surname") & " (" & context.Session("UserID") & ") viewed the value of the private key for the Privileged Account Credential '" & dr("UserName") & "' (" & dr("Description") & ")."
            Passwordstate.Audit.AddAuditing("Privileged Account Credentials Viewed", AuditDescription, 0, 0)
        Next

    End Sub

End Class
