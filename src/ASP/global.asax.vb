Namespace ASP
    ''' <summary>The application class, as ASP.NET compiles global.asax; Mono takes it from App.dll through bin/App_global.asax.compiled.</summary>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
