Imports System.Data.SqlClient

''' <summary>
''' Runs one command on a connection of its own, opened and closed per call. Errors propagate to the
''' caller. A Nothing parameter value is sent as NULL.
''' </summary>
Public NotInheritable Class SQLHelper

    Private Sub New()
    End Sub

    ''' <summary>Returns the results in a DataSet whose Tables(0) exists even when no row matched.</summary>
    Public Shared Function ExecuteDataSet(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As DataSet
        Dim ds As New DataSet
        Using connection As New SqlConnection(connectionString)
            connection.Open()
            Using cmd As SqlCommand = CreateCommand(connection, commandType, commandText, commandParameters, 30)
                Using adapter As New SqlDataAdapter(cmd)
                    adapter.Fill(ds)
                End Using
                cmd.Parameters.Clear()
            End Using
        End Using
        If ds.Tables.Count = 0 Then ds.Tables.Add()
        Return ds
    End Function

    ''' <summary>Runs a statement or a whole script (CREATE DATABASE, DDL), with no time limit.</summary>
    Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As Integer
        Using connection As New SqlConnection(connectionString)
            connection.Open()
            Using cmd As SqlCommand = CreateCommand(connection, commandType, commandText, commandParameters, 0)
                Dim count As Integer = cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                Return count
            End Using
        End Using
    End Function

    Private Shared Function CreateCommand(ByVal connection As SqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters() As SqlParameter, ByVal timeout As Integer) As SqlCommand
        Dim cmd As SqlCommand = connection.CreateCommand()
        cmd.CommandType = commandType
        cmd.CommandText = commandText
        cmd.CommandTimeout = timeout
        If commandParameters IsNot Nothing Then
            For Each p As SqlParameter In commandParameters
                If p Is Nothing Then Continue For
                If p.Value Is Nothing Then p.Value = DBNull.Value
                cmd.Parameters.Add(p)
            Next
        End If
        Return cmd
    End Function
End Class
