Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

' One test at a time: the tests share one database, and Mono's JIT has crashed the test host when two tests started at once.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A browser's session with the running site (run.sh): it signs in and posts the page's form back.</summary>
Public Class PageSession
    Public Const Site As String = "http://127.0.0.1:8080"
    Public ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Public Html As String

    Public Sub New(ByVal doctor As String)
        Html = Client.GetStringAsync(Site & "/SignIn.ashx?DoCode=" & doctor).Result
    End Sub

    ''' <summary>Posts the form as rendered (ticked boxes only, no buttons), with fields changed or, where Nothing, left out.</summary>
    Public Function Post(ByVal ParamArray fields() As String) As String
        Dim form As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim type As String = Attribute(input.Value, "type")
            If type <> "submit" AndAlso type <> "button" AndAlso (type <> "checkbox" OrElse input.Value.Contains("checked")) Then
                form(Attribute(input.Value, "name")) = If(type = "checkbox", "on", Attribute(input.Value, "value"))
            End If
        Next
        For i As Integer = 0 To fields.Length - 1 Step 2
            If fields(i + 1) Is Nothing Then form.Remove(fields(i)) Else form(fields(i)) = fields(i + 1)
        Next
        Html = Client.PostAsync(Site & "/EMR/DocLabResults.aspx", New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    ''' <summary>The grid's rows as "SLNO|name|sort order|Y or N".</summary>
    Public Function Rows() As List(Of String)
        Return (From row As Match In Regex.Matches(Html, "lblSlno[^>]*>(\d+)<[\s\S]*?lblProcedure[^>]*>([^<]*)<[\s\S]*?\$txtSortOrder""(?:[^>]*value=""(\d*)"")?[^>]*>[\s\S]*?\$chkMark""([^>]*)>")
                Select row.Groups(1).Value & "|" & row.Groups(2).Value & "|" & row.Groups(3).Value & "|" & If(row.Groups(4).Value.Contains("checked"), "Y", "N")).ToList()
    End Function

    ''' <summary>The input name prefix of the grid row that shows the procedure, as "grdProcedure$ctl05$".</summary>
    Public Function RowOf(ByVal procedure As String) As String
        Return Regex.Match(Html, ">" & procedure & "<[\s\S]*?name=""(grdProcedure\$ctl\d+\$)").Groups(1).Value
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, " " & name & "=""([^""]*)""").Groups(1).Value)
    End Function
End Class
