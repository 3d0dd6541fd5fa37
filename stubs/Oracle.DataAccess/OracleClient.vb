' Stand-in for Oracle's client (Oracle.DataAccess.Client) and its server: the classes and
' members that the program calls, handing the SQL with its :named parameters on to SQLite.
' The database is the file oracle.db in the program's folder; the connection string's values
' are not used.
Imports System.Data
Imports Mono.Data.Sqlite

Namespace Oracle.DataAccess.Client

    Public Class OracleConnection
        Friend m_oSqlite As SqliteConnection

        Public Property ConnectionString As String

        Public Sub New(ByVal sConnectionString As String)
            ConnectionString = sConnectionString
        End Sub

        Public Sub Open()
            Dim sFile As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "oracle.db")
            m_oSqlite = New SqliteConnection("Data Source=" & sFile & ";FailIfMissing=True")
            m_oSqlite.Open()
        End Sub

        Public Sub Close()
            m_oSqlite.Close()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Private m_oCommand As SqliteCommand

        Friend Sub New(ByVal oCommand As SqliteCommand)
            m_oCommand = oCommand
        End Sub

        ''' <summary>
        ''' Binds the value to :name in the SQL.
        ''' </summary>
        Public Sub Add(ByVal sName As String, ByVal oValue As Object)
            m_oCommand.Parameters.Add(New SqliteParameter(":" & sName, oValue))
        End Sub
    End Class

    Public Class OracleCommand
        Private m_oCommand As SqliteCommand

        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As OracleParameterCollection

        Public Sub New(ByVal sSql As String, ByVal oConnection As OracleConnection)
            m_oCommand = New SqliteCommand(sSql, oConnection.m_oSqlite)
            Parameters = New OracleParameterCollection(m_oCommand)
        End Sub

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(m_oCommand.ExecuteReader())
        End Function
    End Class

    Public Class OracleDataReader
        Private m_oReader As SqliteDataReader

        Friend Sub New(ByVal oReader As SqliteDataReader)
            m_oReader = oReader
        End Sub

        Public Function Read() As Boolean
            Return m_oReader.Read()
        End Function

        Public Sub Close()
            m_oReader.Close()
        End Sub

        Default Public ReadOnly Property Item(ByVal sName As String) As Object
            Get
                Return m_oReader(sName)
            End Get
        End Property
    End Class

End Namespace
