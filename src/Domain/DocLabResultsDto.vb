Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>One procedure of a doctor's favourite lab investigations, as the page saves it.</summary>
    Public Class DocLabResultsDto
        Public Property Favourite As Boolean
        Public Property DocCode As String
        Public Property ProcCode As String
        Public Property SortOrder As Integer
    End Class
End Namespace
