''' <summary>
''' Runs in the web site's own application domain (made by ApplicationHost) and renders the page
''' there, so that ASP.NET reads src/web.config and src/bin as the running site does.
''' </summary>
Public Class SiteHost
    Inherits MarshalByRefObject

    ''' <summary>The page's path in the site, as web.config maps it.</summary>
    Private Const PagePath As String = "/error/emailerror.aspx"

    ''' <summary>The built site: src/, which holds web.config and bin/.</summary>
    Public Shared ReadOnly Folder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src"))

    Public Shared Function Start() As SiteHost
        File.Copy(GetType(SiteHost).Assembly.Location, Path.Combine(Folder, "bin", "Tests.dll"), True)
        Return CType(ApplicationHost.CreateApplicationHost(GetType(SiteHost), "/", Folder), SiteHost)
    End Function

    ''' <summary>The page from the handler factory, with a session that holds this error code.</summary>
    Public Function RenderWithErrorCode(ByVal errorCode As String) As String
        Dim output As New StringWriter()
        Dim context As New HttpContext(New PageRequest(output))
        Dim items As New SessionStateItemCollection()
        items("ErrorCode") = errorCode
        SessionStateUtility.AddHttpSessionStateToContext(context, New HttpSessionStateContainer("test", items, New HttpStaticObjectsCollection(), 20, True, HttpCookieMode.UseCookies, SessionStateMode.InProc, False))
        HttpContext.Current = context
        Dim page As IHttpHandler = New __ASP.EmailErrorHandlerFactory().GetHandler(context, "GET", PagePath, Nothing)
        page.ProcessRequest(context)
        context.Response.Flush()
        Return output.ToString()
    End Function

    ''' <summary>A GET through the site's web.config mapping and session module, as the host serves it.</summary>
    Public Function Render() As String
        Dim output As New StringWriter()
        Dim request As New PageRequest(output)
        HttpRuntime.ProcessRequest(request)
        request.Ended.WaitOne(30000)
        Return output.ToString()
    End Function

    ''' <summary>
    ''' SimpleWorkerRequest takes what follows the first "/" of its page as path info, so the
    ''' page's path in its subfolder is given here.
    ''' </summary>
    Private Class PageRequest
        Inherits SimpleWorkerRequest

        Public ReadOnly Ended As New Threading.ManualResetEvent(False)

        Public Sub New(ByVal output As TextWriter)
            MyBase.New(PagePath.TrimStart("/"c), "", output)
        End Sub

        Public Overrides Function GetUriPath() As String
            Return PagePath
        End Function

        Public Overrides Function GetFilePath() As String
            Return PagePath
        End Function

        Public Overrides Sub EndOfRequest()
            MyBase.EndOfRequest()
            Ended.Set()
        End Sub
    End Class
End Class
