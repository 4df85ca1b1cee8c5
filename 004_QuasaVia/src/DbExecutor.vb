Imports MySql.Data.MySqlClient

''' <summary>
''' Runs SQL over one connection. Only MySQL is served. Commands run inside the transaction that
''' BeginTransaction opened until it is committed or rolled back.
''' </summary>
Public Class DbExecutor
    Public Enum DbTypeEnum
        Mysql
    End Enum

    Private ReadOnly m_Connection As MySqlConnection
    Private m_Transaction As MySqlTransaction

    Public Sub New(dbType As DbTypeEnum, connString As String)
        m_Connection = New MySqlConnection(connString)
    End Sub

    Public Sub Open()
        m_Connection.Open()
    End Sub

    Public Sub Close()
        m_Connection.Close()
    End Sub

    ''' <summary>isText False runs sql as the name of a stored procedure.</summary>
    Public Function ExecuteDataTable(sql As String, isText As Boolean) As DataTable
        Dim table As New DataTable
        Using adapter As New MySqlDataAdapter(CreateCommand(sql, isText))
            adapter.Fill(table)
        End Using
        Return table
    End Function

    Public Function ExecuteNonQuery(sql As String) As Integer
        Return CreateCommand(sql, True).ExecuteNonQuery()
    End Function

    Public Sub BeginTransaction()
        m_Transaction = m_Connection.BeginTransaction()
    End Sub

    Public Sub CommitTransaction()
        m_Transaction.Commit()
        m_Transaction = Nothing
    End Sub

    Public Sub RollbackTransaction()
        If m_Transaction IsNot Nothing Then m_Transaction.Rollback()
        m_Transaction = Nothing
    End Sub

    Private Function CreateCommand(sql As String, isText As Boolean) As MySqlCommand
        Dim command As New MySqlCommand(sql, m_Connection, m_Transaction)
        command.CommandType = If(isText, CommandType.Text, CommandType.StoredProcedure)
        Return command
    End Function
End Class
