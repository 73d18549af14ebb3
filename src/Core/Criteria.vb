Imports System.Data.Common

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Conditions that a BLL's Retrieve turns into a parameterized WHERE clause.</summary>
    Public Class Criteria
        Private _where As String = ""
        Private ReadOnly _values As New List(Of Object)

        ''' <summary>Adds "field operator value", joined to the condition before by conjunction (AND when empty).</summary>
        Public Sub Add(ByVal field As String, ByVal [operator] As String, ByVal value As Object, ByVal conjunction As String)
            _where &= If(_values.Count = 0, " WHERE ", " " & If(conjunction = "", "AND", conjunction) & " ") & field & " " & [operator] & " @p" & _values.Count
            _values.Add(value)
        End Sub

        ''' <summary>The WHERE clause, its values added to the command as @p0, @p1, ...</summary>
        Public Function ToWhere(ByVal command As DbCommand) As String
            For i As Integer = 0 To _values.Count - 1
                Dim parameter As DbParameter = command.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = _values(i)
                command.Parameters.Add(parameter)
            Next
            Return _where
        End Function
    End Class
End Namespace
