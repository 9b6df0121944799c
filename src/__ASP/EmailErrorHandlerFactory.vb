Namespace __ASP
    ''' <summary>
    ''' Hands ASP.NET a new page for each request, from the fast object factory. web.config maps
    ''' the page's path to it.
    ''' </summary>
    Public Class EmailErrorHandlerFactory
        Implements System.Web.IHttpHandlerFactory

        Public Function GetHandler(ByVal context As System.Web.HttpContext, ByVal requestType As String, ByVal url As String, ByVal pathTranslated As String) As System.Web.IHttpHandler Implements System.Web.IHttpHandlerFactory.GetHandler
            Return CType(FastObjectFactory_app_web_emailerror_aspx_d741960f.Create_ASP_error_emailerror_aspx(), System.Web.IHttpHandler)
        End Function

        Public Sub ReleaseHandler(ByVal handler As System.Web.IHttpHandler) Implements System.Web.IHttpHandlerFactory.ReleaseHandler
        End Sub
    End Class
End Namespace
