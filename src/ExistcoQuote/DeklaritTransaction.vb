Imports System.Data.SqlClient

Namespace ExistcoQuote

    ''' <summary>
    ''' An ambient unit of work for the data adapters. While one is open on a thread (the newest, when
    ''' several are), every adapter created on that thread runs its Fill and Update on this transaction's
    ''' connection and SqlTransaction. The connection opens on first use, so New never fails. Commit
    ''' makes the work so far permanent; Dispose without Commit rolls it back. Dispose never throws.
    ''' </summary>
    Public Class DeklaritTransaction
        Implements IDisposable

        <ThreadStatic> Private Shared s_open As List(Of DeklaritTransaction)

        Private m_connection As SqlConnection
        Private m_transaction As SqlTransaction
        Private m_disposed As Boolean

        Public Sub New()
            If s_open Is Nothing Then s_open = New List(Of DeklaritTransaction)
            s_open.Add(Me)
        End Sub

        ''' <summary>The newest open transaction of this thread, or Nothing.</summary>
        Friend Shared ReadOnly Property Current As DeklaritTransaction
            Get
                If s_open Is Nothing OrElse s_open.Count = 0 Then Return Nothing
                Return s_open(s_open.Count - 1)
            End Get
        End Property

        ''' <summary>A command on this transaction, opening the connection and transaction if needed.</summary>
        Friend Function CreateCommand() As SqlCommand
            If m_disposed Then Throw New ObjectDisposedException("DeklaritTransaction")
            If m_connection Is Nothing Then
                Dim connection As New SqlConnection(ApplicationVariables.g_strConnectionString)
                Try
                    connection.Open()
                Catch
                    connection.Dispose()
                    Throw
                End Try
                m_connection = connection
            End If
            If m_transaction Is Nothing Then m_transaction = m_connection.BeginTransaction()
            Dim cmd As SqlCommand = m_connection.CreateCommand()
            cmd.Transaction = m_transaction
            Return cmd
        End Function

        ''' <summary>Commits the work done so far; later work starts a new transaction.</summary>
        Public Sub Commit()
            If m_transaction Is Nothing Then Return
            m_transaction.Commit()
            m_transaction.Dispose()
            m_transaction = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If m_disposed Then Return
            m_disposed = True
            If s_open IsNot Nothing Then s_open.Remove(Me)
            Try
                If m_transaction IsNot Nothing Then m_transaction.Rollback()
            Catch
            End Try
            Try
                If m_transaction IsNot Nothing Then m_transaction.Dispose()
                If m_connection IsNot Nothing Then m_connection.Dispose()
            Catch
            End Try
            m_transaction = Nothing
            m_connection = Nothing
        End Sub
    End Class

End Namespace
