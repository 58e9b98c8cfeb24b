Imports System.Web.UI

' Mono's System.Web has no ValidateRequestMode (a .NET 4.5 member), which the generated page class
' sets, so the page holds it here. web.config turns request validation off, which is what the page
' asks for with ValidateRequestMode="Disabled".
Partial Class admin_privilegedaccounts_edit
    Public Shadows Property ValidateRequestMode As ValidateRequestMode
End Class
