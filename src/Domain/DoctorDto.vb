Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>A row of the doctor table.</summary>
    Public Class DoctorDto
        Public Property DoCode As String
        Public Property DocName As String
    End Class
End Namespace
