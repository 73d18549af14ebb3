Imports System.Configuration
Imports MySqlConnector

Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The lab investigations that each doctor keeps as favourites, in a sort order.</summary>
    Public Class DocLabResultsBLL

        ''' <summary>The lab procedures whose name holds procedureText, numbered from 1 in SLNO, the doctor's favourites
        ''' marked 'Y' with their sort order; with favouritesOnly, only the doctor's favourites, in their sort order.</summary>
        Public Function LoadProcedureForFavourite(ByVal doctor As String, ByVal procedureText As String, ByVal favouritesOnly As Boolean) As DataTable
            Return Fill("SELECT ROW_NUMBER() OVER (ORDER BY " & If(favouritesOnly, "f.DLN_ORDER, ", "") & "p.PDC_DESC) AS SLNO," &
                " p.PDC_DESC, p.PD_CODE, f.DLN_ORDER, IF(f.PD_CODE IS NULL, 'N', 'Y') AS Favourite FROM lab_procedure p" &
                " LEFT JOIN doc_lab_favourite f ON f.PD_CODE = p.PD_CODE AND f.DoCode = @doctor" &
                " WHERE p.PDC_DESC LIKE CONCAT('%', @text, '%')" & If(favouritesOnly, " AND f.PD_CODE IS NOT NULL", "") &
                " ORDER BY SLNO", doctor, procedureText)
        End Function

        ''' <summary>The procedures and sort orders of the doctor's favourites.</summary>
        Public Function GetDoctorFavorites(ByVal doctor As String) As DataTable
            Return Fill("SELECT PD_CODE, DLN_ORDER FROM doc_lab_favourite WHERE DoCode = @doctor ORDER BY DLN_ORDER", doctor)
        End Function

        ''' <summary>Makes each ticked procedure a favourite of its doctor with its sort order, and drops each unticked one.</summary>
        Public Function SaveFavourite(ByVal favourites As List(Of DocLabResultsDto)) As Boolean
            Using connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
                connection.Open()
                Using transaction As MySqlTransaction = connection.BeginTransaction()
                    For Each favourite As DocLabResultsDto In favourites
                        Dim command As New MySqlCommand(If(favourite.Favourite,
                            "INSERT INTO doc_lab_favourite (DoCode, PD_CODE, DLN_ORDER) VALUES (@doctor, @procedure, @order) ON DUPLICATE KEY UPDATE DLN_ORDER = @order",
                            "DELETE FROM doc_lab_favourite WHERE DoCode = @doctor AND PD_CODE = @procedure"), connection, transaction)
                        command.Parameters.AddWithValue("@doctor", favourite.DocCode)
                        command.Parameters.AddWithValue("@procedure", favourite.ProcCode)
                        command.Parameters.AddWithValue("@order", favourite.SortOrder)
                        command.ExecuteNonQuery()
                    Next
                    transaction.Commit()
                End Using
            End Using
            Return True
        End Function

        Private Function Fill(ByVal sql As String, ByVal doctor As String, Optional ByVal text As String = "") As DataTable
            Dim table As New DataTable()
            Using adapter As New MySqlDataAdapter(sql, ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
                adapter.SelectCommand.Parameters.AddWithValue("@doctor", doctor)
                adapter.SelectCommand.Parameters.AddWithValue("@text", text)
                adapter.Fill(table)
            End Using
            Return table
        End Function
    End Class
End Namespace
