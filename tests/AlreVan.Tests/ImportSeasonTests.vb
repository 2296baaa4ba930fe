Imports Mono.Data.Sqlite

Public Class ImportSeasonTests

    <Fact>
    Public Sub ImportFillsTheFourTablesFromTheStatFiles()
        Dim folder As String = TestFolder()
        Dim form As ImportSeasonForm = ImportSeason(folder)

        ' 13 is the number of fielder records that SeasonFiles writes.
        Assert.Equal("13", form.FldSumRecordLabel.Text)
        Assert.Equal(Color.LightGreen, form.FldSumRecordLabel.BackColor)
        Using db As New SqliteConnection("Data Source=" & folder & "1999.mdb")
            db.Open()
            ' Three games give three Stat_Summary rows. Names keep their padding to twelve
            ' characters, hence the padded Bears and the LIKE patterns.
            Assert.Equal(3L, Query(db, "SELECT COUNT(*) FROM Stat_Summary"))
            Assert.Equal("Bears       ", Query(db, "SELECT Hnam FROM Stat_Summary WHERE Vnam = 'Lions       '"))
            Assert.Equal(21.0, Query(db, "SELECT BHits FROM Batting_Summary WHERE BNam LIKE 'Gus Gray%'"))
            Assert.Equal(18.0, Query(db, "SELECT PInns FROM Pitching_Summary WHERE PNam LIKE 'Kid Kane%'"))
            ' Hal Hill fields at position index 2, so his 150 put-outs land in FPutOutsByPos2.
            Assert.Equal(150.0, Query(db, "SELECT FPutOutsByPos2 FROM Fielding_Summary WHERE FNam LIKE 'Hal Hill%'"))
        End Using
        form.Close()
    End Sub

    <Fact>
    Public Sub ImportNeedsASeasonAndEndsReadyWhenAStatFileCannotBeOpened()
        Dim folder As String = TestFolder()
        mdbDir = folder
        Dim form As New ImportSeasonForm
        form.Show()
        form.DatasetNameBox.Text = "1999"
        ' With only a dataset name and no season file chosen, importing creates no database.
        form.ImportSeasonButton.PerformClick()
        Assert.False(File.Exists(folder & "1999.mdb"))

        ' A folder that stands where the pitching file should be cannot be opened.
        WriteSeason(folder)
        File.Delete(folder & "SEASON.STP")
        Directory.CreateDirectory(folder & "SEASON.STP")
        SetField(form, "seasonFile", "SEASON.STS")
        SetField(form, "seasonFilePath", folder)
        Dim messages As List(Of String) = AnswerMessageBoxes()
        form.ImportSeasonButton.PerformClick()
        Assert.StartsWith("Error importing season file " & folder & "SEASON.STS", messages.Single())
        ' The batting count of 13 survives the pitching file's failure, so batting is read before
        ' pitching.
        Assert.Equal("13", form.BatSumRecordLabel.Text)
        ' After the error, the button and the name box are enabled again for another try.
        Assert.True(form.ImportSeasonButton.Enabled And form.DatasetNameBox.Enabled)
        form.Close()
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row: a Long for COUNT, a Double for the
    ''' numeric columns.
    ''' </summary>
    Private Shared Function Query(ByVal db As SqliteConnection, ByVal sql As String) As Object
        Using command As New SqliteCommand(sql, db)
            Return command.ExecuteScalar()
        End Using
    End Function

End Class
