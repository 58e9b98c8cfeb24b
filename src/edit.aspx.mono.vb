Imports System.IO
Imports System.Web.UI

' What the page needs from System.Web that Mono's does not give as .NET does.
Partial Class admin_privilegedaccounts_edit

    ' Mono's System.Web has no ValidateRequestMode (a .NET 4.5 member), which the generated page
    ' class sets. web.config turns request validation off, as ValidateRequestMode="Disabled" asks.
    Public Shadows Property ValidateRequestMode As ValidateRequestMode

    ' Mono indents the closing tag of a text area with tabs, which a browser posts back as the
    ' field's value: an empty private key would come back as tabs. Rendering with no indentation
    ' posts back what the field holds.
    Protected Overrides Function CreateHtmlTextWriter(ByVal tw As TextWriter) As HtmlTextWriter
        Return New HtmlTextWriter(tw, "")
    End Function

End Class
