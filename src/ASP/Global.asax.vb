Namespace ASP
    ' The site's application class, named for /global.asax in bin/global.asax.compiled.
    Public Class global_asax
        Inherits System.Web.HttpApplication

        ' The session's head-office code, which the page turns into Session("OutletCode").
        Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
            Session("HoCode") = ConfigurationManager.AppSettings("HoCode")
        End Sub
    End Class
End Namespace
