Imports System.Runtime.CompilerServices

Namespace ASP

    ' The compiled application class, as the page compiler makes it for the site's global.asax.
    <CompilerGlobalScope()>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class

End Namespace
