Imports System.Configuration
Imports System.IO
Imports System.Web

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Functions shared by the EMR pages: the sign-in check and the error log.</summary>
    Public Class GenFunction

        ''' <summary>Sends a request with no doctor signed in to the sign-in page.</summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If String.IsNullOrEmpty(CStr(context.Session("DoCode"))) Then
                context.Response.Redirect("~/SignIn.ashx")
            End If
        End Sub

        ''' <summary>Appends the message and the exception to the day's file in the folder named by the LogFolder setting.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal moduleName As String)
            Dim folder As String = Path.Combine(HttpRuntime.AppDomainAppPath, ConfigurationManager.AppSettings("LogFolder"))
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "Log_" & DateTime.Now.ToString("yyyyMMdd") & ".txt"),
                DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & userName & " " & moduleName & " " & message & vbCrLf & ex.ToString() & vbCrLf)
        End Sub
    End Class
End Namespace
