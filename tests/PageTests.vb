Imports System.Net.Http
Imports Xunit

Public Class PageTests

    <Fact>
    Public Sub OpensForTheSignedInDoctorInProperCaseWithAnEmptyGrid()
        Dim page As New PageSession("D001")
        Assert.Contains("Investigation Favourites for Panel Display", page.Html)
        ' D001's name appears in proper case, and the hidden field keeps the doctor's code.
        Assert.Contains("value=""Anita Rao""", page.Html)
        Assert.Contains("id=""hidDoctor"" type=""hidden"" value=""D001""", page.Html)
        Assert.Empty(page.Rows())
    End Sub

    <Fact>
    Public Sub SendsARequestWithNoSignInToSignIn()
        ' This client has no cookie and does not follow redirects, so the sign-in check's redirect
        ' itself is seen.
        Dim client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
        Dim response As HttpResponseMessage = client.GetAsync(PageSession.Site & "/EMR/DocLabResults.aspx").Result
        ' The ~ path resolves to the site root.
        Assert.Equal("/SignIn.ashx", response.Headers.Location.OriginalString)
    End Sub
End Class
