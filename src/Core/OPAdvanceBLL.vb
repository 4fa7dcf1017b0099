Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Core
    Public Class OPAdvanceBLL
        ' The hospitals (MH_CODE, MHC_DESC); all of them when code is "".
        Public Function GetHospital(code As String) As DataTable
            Using con As New SqliteConnection(ConfigurationManager.ConnectionStrings("EclaimSettings").ConnectionString)
                ' The "@code = ''" test makes the filter optional: with code "" it is true for
                ' every row, so all hospitals return; with "H01" only that row returns, and an
                ' unknown code gives an empty table.
                Dim adapter As New SqliteDataAdapter("SELECT MH_CODE, MHC_DESC FROM MST_HOSPITAL WHERE @code = '' OR MH_CODE = @code ORDER BY MH_CODE", con)
                adapter.SelectCommand.Parameters.AddWithValue("@code", code)
                Dim table As New DataTable
                adapter.Fill(table)
                Return table
            End Using
        End Function
    End Class
End Namespace
