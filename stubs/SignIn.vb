' Stand-in for the larger program's sign-in, which these files do not hold. No password: it puts the doctor code that it
' is given (?DoCode=...) into Session("DoCode") and sends the browser to the favourites page.
Imports System.Web
Imports System.Web.SessionState

Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If String.IsNullOrEmpty(context.Request("DoCode")) Then
            context.Response.Write("<form>Doctor code <input name=""DoCode""> <input type=""submit"" value=""Sign in""></form>")
        Else
            context.Session("DoCode") = context.Request("DoCode")
            context.Response.Redirect("~/EMR/DocLabResults.aspx")
        End If
    End Sub
End Class
