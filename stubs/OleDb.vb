' Stand-in for the Jet OLE DB provider, which Mono lacks: it keeps the given SQL and parameters and
' hands them on to SQLite through Mono.Data.Sqlite. Only the members that Form1 calls are here.
Namespace Global.System.Data.OleDb

    ' Each value is the DbType that SQLite is given for it.
    Public Enum OleDbType
        [Integer] = DbType.Int32
        VarWChar = DbType.String
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection

        Public WriteOnly Property ConnectionString() As String
            Set(ByVal Value As String)
                ' Jet's Data Source is a Windows path: the file of that name is opened in the program's own
                ' folder, and, as for Jet, it must be there.
                Dim file As String = Regex.Match(Value, "Data Source=(?:[^;]*\\)?([^;]*)").Groups(1).Value
                Sqlite.ConnectionString = "Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file) & ";FailIfMissing=True"
            End Set
        End Property
    End Class

    Public Class OleDbParameter
        Friend ReadOnly Sqlite As SqliteParameter

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Sqlite = New SqliteParameter(name, CType(type, DbType), size, sourceColumn)
        End Sub

        Public Sub New(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Sqlite = New SqliteParameter(name, CType(type, DbType), size, direction, isNullable, precision, scale, sourceColumn, sourceVersion, value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New List(Of OleDbParameter)

        ' SQLite takes the ? placeholders in the order of the parameters, as Jet does.
        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each parameter As OleDbParameter In Parameters
                command.Parameters.Add(parameter.Sqlite)
            Next
            Return command
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public SelectCommand, InsertCommand, UpdateCommand, DeleteCommand As OleDbCommand
        Private ReadOnly adapter As New SqliteDataAdapter

        Public ReadOnly Property TableMappings() As DataTableMappingCollection
            Get
                Return adapter.TableMappings
            End Get
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            adapter.SelectCommand = SelectCommand.ToSqlite()
            Return adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet) As Integer
            adapter.InsertCommand = InsertCommand.ToSqlite()
            adapter.UpdateCommand = UpdateCommand.ToSqlite()
            adapter.DeleteCommand = DeleteCommand.ToSqlite()
            Return adapter.Update(dataSet)
        End Function
    End Class

End Namespace
