Imports System.Configuration
Imports Cylaza.Mediware.CAS.Core
Imports MySqlConnector

Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>Reads the doctor table.</summary>
    Public Class DoctorBLL

        ''' <summary>The doctors that match the criteria, by name.</summary>
        Public Function Retrieve(ByVal criteria As Criteria) As List(Of DoctorDto)
            Dim doctors As New List(Of DoctorDto)
            Using connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
                Dim command As MySqlCommand = connection.CreateCommand()
                ' ToWhere adds the criteria's values to this same command as @p0, @p1 and so on,
                ' and returns the WHERE clause, or an empty string when no condition was added.
                ' With one LIKE condition the text becomes "SELECT DoCode, DocName FROM doctor
                ' WHERE DocName LIKE @p0 ORDER BY DocName".
                command.CommandText = "SELECT DoCode, DocName FROM doctor" & criteria.ToWhere(command) & " ORDER BY DocName"
                connection.Open()
                Using reader As MySqlDataReader = command.ExecuteReader()
                    While reader.Read()
                        doctors.Add(New DoctorDto With {.DoCode = reader("DoCode"), .DocName = reader("DocName")})
                    End While
                End Using
            End Using
            ' Empty when no doctor matches.
            Return doctors
        End Function
    End Class
End Namespace
