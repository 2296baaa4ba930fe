' Stand-in for System.Data.OleDb with the Microsoft.Jet.OLEDB.4.0 provider, which Mono cannot run:
' the season database (.mdb) is a SQLite file here, read and written through Mono.Data.Sqlite.
' Only the members that AlreVan calls are here.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        ''' <summary>
        ''' Opens the connection string's "Data Source" file; a missing file fails on Open, as with
        ''' Jet, instead of being created empty.
        ''' </summary>
        Public Sub New(ByVal connString As String)
            Connection = New SqliteConnection("Data Source=" & DataSource(connString) & ";FailIfMissing=True")
        End Sub

        ''' <summary>
        ''' The database file named by a Jet connection string, with backslashes turned into this
        ''' system's separator as MONO_IOMAP does for the program's own file calls.
        ''' </summary>
        Friend Shared Function DataSource(ByVal connString As String) As String
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connString
            Return CStr(builder("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Adapter = New SqliteDataAdapter(New SqliteCommand(sql, connection.Connection))
        End Sub

        Public Sub New(ByVal sql As String, ByVal connString As String)
            Me.New(sql, New OleDbConnection(connString))
        End Sub

        Public ReadOnly Property SelectCommand() As SqliteCommand
            Get
                Return Adapter.SelectCommand
            End Get
        End Property

        Public ReadOnly Property TableMappings() As Common.DataTableMappingCollection
            Get
                Return Adapter.TableMappings
            End Get
        End Property

        ''' <summary>
        ''' OLE DB binds parameters to the SQL's ? marks by position, whatever their names, so the
        ''' names are dropped before SQLite binds them.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, Optional ByVal srcTable As String = "Table") As Integer
            For Each parameter As SqliteParameter In Adapter.SelectCommand.Parameters
                parameter.ParameterName = Nothing
            Next
            Return Adapter.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet) As Integer
            Return Adapter.Update(dataSet)
        End Function

        Public Sub Dispose()
            Adapter.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Gives the adapter the INSERT, UPDATE and DELETE commands that Update sends.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly Builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub

        Public Sub Dispose()
            Builder.Dispose()
        End Sub
    End Class

End Namespace
