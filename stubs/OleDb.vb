' STAND-IN for System.Data.OleDb with the Jet (Access) provider, which Mono does not implement.
' It holds only the members that the program calls (OleDbConnection, OleDbCommand, OleDbDataReader,
' OleDbDataAdapter, OleDbCommandBuilder and the parameters' AddWithValue) and hands the work on to
' SQLite through Mono.Data.Sqlite: the file named by Data Source is opened as a SQLite database and
' the Jet-only keys (Provider, Jet OLEDB:System database, User ID, Password) are left out.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Sqlite As New SqliteConnection

        Public Property ConnectionString As String
            Get
                Return Sqlite.ConnectionString
            End Get
            Set(value As String)
                Sqlite.ConnectionString = SqliteLigação(value)
            End Set
        End Property

        ' Only Data Source is kept: Password= would make SQLite try to decrypt the file.
        Friend Shared Function SqliteLigação(ByVal jet As String) As String
            Dim csb As New SqliteConnectionStringBuilder
            For Each parte As String In jet.Split(";"c)
                Dim igual As Integer = parte.IndexOf("="c)
                If igual > 0 AndAlso String.Equals(parte.Substring(0, igual).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    csb.DataSource = parte.Substring(igual + 1).Trim
                End If
            Next
            Return csb.ConnectionString
        End Function

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Sqlite.CreateCommand)
        End Function

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Friend Sqlite As SqliteCommand

        Friend Sub New(ByVal comando As SqliteCommand)
            Sqlite = comando
        End Sub

        Public Property CommandText As String
            Get
                Return Sqlite.CommandText
            End Get
            Set(value As String)
                Sqlite.CommandText = value
            End Set
        End Property

        ' "?" placeholders bind by position, whatever name AddWithValue gives.
        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Sqlite.Parameters
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Sqlite.ExecuteReader)
        End Function
    End Class

    Public Class OleDbDataReader
        Private Leitor As SqliteDataReader

        Friend Sub New(ByVal leitor As SqliteDataReader)
            Me.Leitor = leitor
        End Sub

        Public Function Read() As Boolean
            Return Leitor.Read
        End Function

        ' NULL comes back as DBNull.Value.
        Default Public ReadOnly Property Item(ByVal nome As String) As Object
            Get
                Return Leitor.GetValue(Leitor.GetOrdinal(nome))
            End Get
        End Property

        Public Sub Close()
            Leitor.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend Sqlite As SqliteDataAdapter
        Private Comando As OleDbCommand

        Public Sub New()
            Sqlite = New SqliteDataAdapter
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Sqlite = New SqliteDataAdapter(selectCommandText, New SqliteConnection(OleDbConnection.SqliteLigação(selectConnectionString)))
            Comando = New OleDbCommand(Sqlite.SelectCommand)
        End Sub

        Public ReadOnly Property SelectCommand As OleDbCommand
            Get
                Return Comando
            End Get
        End Property

        ' Opens and closes the connection itself.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

        ' Writes the modified rows through the commands of the attached OleDbCommandBuilder.
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Update(dataSet, srcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private Construtor As SqliteCommandBuilder

        ' Attaches itself to the adapter, which then builds its UPDATE commands from the SELECT.
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Construtor = New SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class

End Namespace
