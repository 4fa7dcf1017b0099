Imports System.Configuration
Imports Mono.Data.Sqlite
Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Every method opens its own connection through OpenConnection and disposes it before
    ''' returning, so no connection or transaction is shared between calls or between requests.
    ''' </summary>
    Public Class EClaimBLL
        Private Function OpenConnection() As SqliteConnection
            ' The caller owns the opened connection and must dispose it, as each Using block here
            ' does; if the database file cannot be opened, Open throws, GetEclaimSettings passes
            ' that exception on, and the save and update methods turn it into False.
            Dim con As New SqliteConnection(ConfigurationManager.ConnectionStrings("EclaimSettings").ConnectionString)
            con.Open()
            Return con
        End Function

        ' PARAMID and PARAMVALUE of the hospital's settings of that integration type.
        Public Function GetEclaimSettings(type As String, hoCode As String) As DataTable
            Using con As SqliteConnection = OpenConnection()
                ' Ordering by PARAMID keeps the row order stable, e.g. ERX_URL_H01 before
                ' ERX_USER_H01 for hospital H01 and type ERX.
                Dim adapter As New SqliteDataAdapter("SELECT PARAMID, PARAMVALUE FROM ECLAIM_SETTINGS WHERE PARAMTYPE = @type AND HO_CODE = @hoCode ORDER BY PARAMID", con)
                adapter.SelectCommand.Parameters.AddWithValue("@type", type)
                adapter.SelectCommand.Parameters.AddWithValue("@hoCode", hoCode)
                Dim table As New DataTable
                ' A hospital and type with no rows gives an empty table, not Nothing.
                adapter.Fill(table)
                Return table
            End Using
        End Function

        ' Stores a new pair for the hospital under the type OTHERS; False when it fails.
        Public Function SaveEclaimSettings(paramId As String, paramValue As String, hoCode As String) As Boolean
            Try
                ' PARAMTYPE is fixed to OTHERS in the SQL text, whatever type is passed around
                ' elsewhere; any exception, from opening or from the insert itself, is caught
                ' below and becomes False.
                Using con As SqliteConnection = OpenConnection(), cmd As New SqliteCommand("INSERT INTO ECLAIM_SETTINGS (PARAMID, PARAMVALUE, HO_CODE, PARAMTYPE) VALUES (@paramId, @paramValue, @hoCode, 'OTHERS')", con)
                    cmd.Parameters.AddWithValue("@paramId", paramId)
                    cmd.Parameters.AddWithValue("@paramValue", paramValue)
                    cmd.Parameters.AddWithValue("@hoCode", hoCode)
                    cmd.ExecuteNonQuery()
                End Using
                ' Reached only after the insert ran and the command and connection were disposed.
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ' Sets each PARAMVALUE by its PARAMID in one transaction; False when it fails.
        Public Function UpdateEclaimSettings(list As List(Of EclaimSettingsDto)) As Boolean
            Try
                ' Every command below is bound to this transaction; if any update throws, Commit
                ' is skipped and the connection closes with the transaction open, so none of the
                ' earlier updates in the list stay applied.
                Using con As SqliteConnection = OpenConnection(), tran As SqliteTransaction = con.BeginTransaction()
                    ' An empty list commits an empty transaction and returns True; a PARAMID that
                    ' matches no row updates nothing and raises no error.
                    For Each item As EclaimSettingsDto In list
                        Using cmd As New SqliteCommand("UPDATE ECLAIM_SETTINGS SET PARAMVALUE = @paramValue WHERE PARAMID = @paramId", con, tran)
                            cmd.Parameters.AddWithValue("@paramValue", item.PARAMVALUE)
                            cmd.Parameters.AddWithValue("@paramId", item.PARAMID)
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                    tran.Commit()
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
