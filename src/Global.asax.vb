Public Class Global_asax
    Inherits System.Web.HttpApplication

    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' Every page reads the connection string from application state.
        Application("strConnStr") = My.Settings.strConnStr
    End Sub

End Class
