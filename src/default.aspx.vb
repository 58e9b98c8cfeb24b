Imports System.Web
Imports System.Web.UI

''' <summary>
''' The list the editor returns to: every privileged account by description and user name. Choosing
''' one puts its id in the session and opens the editor.
''' </summary>
Public Class admin_privilegedaccounts_default
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Request.QueryString("PrivilegedAccountID") IsNot Nothing Then
            Session("PrivilegedAccountID") = Request.QueryString("PrivilegedAccountID")
            Response.Redirect("edit.aspx", True)
        End If
    End Sub

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        writer.Write("<!DOCTYPE html>" & vbCrLf & "<html><head><title>Privileged Account Credentials</title></head><body>" & vbCrLf &
            "<h3>Privileged Account Credentials</h3>" & vbCrLf & "<table>" & vbCrLf & "<tr><th>Description</th><th>UserName</th></tr>" & vbCrLf)
        For Each dr As DataRow In Passwordstate.PrivilegedAccount.QueryPrivilegedAccounts().Rows
            writer.Write("<tr><td><a href=""default.aspx?PrivilegedAccountID=" & dr("PrivilegedAccountID") & """>" & HttpUtility.HtmlEncode(dr("Description").ToString) & "</a></td><td>" &
                HttpUtility.HtmlEncode(dr("UserName").ToString) & "</td></tr>" & vbCrLf)
        Next
        writer.Write("</table>" & vbCrLf & "</body></html>")
    End Sub

End Class
