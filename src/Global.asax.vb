Namespace ASP
    ' The site's application class, the type of the page's ApplicationInstance.
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
