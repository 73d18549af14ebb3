Imports System.Web
Imports System.Web.Script.Serialization
Imports System.Web.SessionState
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

''' <summary>~/EMR/DoctorLookup.ashx?q=text, for the page's doctor boxes: the doctors whose name holds the text,
''' as JSON [{"DoCode", "DocName"}], names in proper case as the page shows them.</summary>
Public Class EMR_DoctorLookup
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Call New GenFunction().CheckSession()
        Dim Criteria As New Criteria
        Criteria.Add("DocName", "LIKE", "%" & context.Request("q") & "%", "")
        Dim doctors As List(Of DoctorDto) = New DoctorBLL().Retrieve(Criteria)
        For Each doctor As DoctorDto In doctors
            doctor.DocName = StrConv(doctor.DocName, VbStrConv.ProperCase)
        Next
        context.Response.ContentType = "application/json"
        context.Response.Write(New JavaScriptSerializer().Serialize(doctors))
    End Sub
End Class
