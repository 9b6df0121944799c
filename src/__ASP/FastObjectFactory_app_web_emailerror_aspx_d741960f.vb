' Supplies one shared method that builds a new ASP.error_emailerror_aspx on each call and returns
' it typed as Object.
Namespace __ASP
    Friend Class FastObjectFactory_app_web_emailerror_aspx_d741960f

        ''' <summary>
        ''' Private, so the class is used only through its shared method.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub

        Public Shared Function Create_ASP_error_emailerror_aspx() As Object
            Return New ASP.error_emailerror_aspx()
        End Function
    End Class
End Namespace
