Imports System.Web

Namespace ASP

    ''' <summary>The site's application class.</summary>
    Public Class global_asax
        Inherits HttpApplication
    End Class

End Namespace
