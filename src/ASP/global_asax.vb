Namespace ASP
    ' The site's application class, named by the page's ApplicationInstance property.
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
