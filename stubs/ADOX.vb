' Stand-in for ADOX (ADO Extensions for DDL, COM), which Mono cannot run: creates the SQLite file
' that stands in for the Jet season database, and its tables. Only the members that AlreVan calls.
Imports Mono.Data.Sqlite

Namespace Global.ADOX

    Public Enum DataTypeEnum
        adVarWChar
        adDouble
    End Enum

    Public Class Catalog
        Public ActiveConnection As ADODB.Connection
        Public ReadOnly Tables As Tables

        Public Sub New()
            Tables = New Tables(Me)
        End Sub

        ''' <summary>
        ''' Creates the empty database file named by the connection string.
        ''' </summary>
        Public Sub Create(ByVal connString As String)
            SqliteConnection.CreateFile(System.Data.OleDb.OleDbConnection.DataSource(connString))
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly Catalog As Catalog

        Friend Sub New(ByVal catalog As Catalog)
            Me.Catalog = catalog
        End Sub

        ''' <summary>
        ''' Creates the table with its columns in the catalog's open database.
        ''' </summary>
        Public Sub Append(ByVal table As Table)
            Using command As SqliteCommand = Catalog.ActiveConnection.Database.Connection.CreateCommand()
                command.CommandText = "CREATE TABLE [" & table.Name & "] (" & String.Join(", ", table.Columns.Definitions) & ")"
                command.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    Public Class Table
        Public Name As String
        Public ReadOnly Columns As New Columns()
    End Class

    Public Class Columns
        Friend ReadOnly Definitions As New Collections.Generic.List(Of String)

        Public Sub Append(ByVal name As String, ByVal type As DataTypeEnum)
            Definitions.Add("[" & name & "] " & If(type = DataTypeEnum.adDouble, "DOUBLE", "TEXT"))
        End Sub
    End Class

End Namespace
