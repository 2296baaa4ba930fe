' Stand-in for ADODB (ActiveX Data Objects, COM), which Mono cannot run: a connection to the
' SQLite file that stands in for the Jet season database. Only the members that AlreVan calls.
Namespace Global.ADODB

    Public Class Connection
        Friend Database As System.Data.OleDb.OleDbConnection

        Public Sub Open(ByVal connString As String)
            Database = New System.Data.OleDb.OleDbConnection(connString)
            Database.Open()
        End Sub

        Public Sub Close()
            Database.Close()
        End Sub
    End Class

End Namespace
