' Imports a season held in four fixed-length random-access files into a newly created Jet
' database, with one table per file. The user first picks the main file, which fills seasonFile
' and seasonFilePath. The import handler then builds the three companion file names by replacing
' the last three characters of that name with STB, STP and STF. Each table goes through the same
' steps: fill a DataSet to get the table's columns, read every record with FileGet, copy its
' fields into a new row, and write all rows with one adapter Update. A single OleDb connection
' serves all four tables, and form labels show per-table record and error counts as each table
' runs.
Imports AlreVan.StatStructures
Public Class ImportSeasonForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds only the selected file's name without its directory, and stays empty until a file is
    ''' chosen. The import handler refuses to run while it is empty.
    ''' </summary>
    Private seasonFile As String = ""
    ''' <summary>
    ''' Holds the directory part of the selected file, including its trailing separator, so that
    ''' seasonFilePath &amp; seasonFile rebuilds the full path.
    ''' </summary>
    Private seasonFilePath As String = ""
    ''' <summary>
    ''' Keeps all but the last 19 characters of the executable path; a path shorter than 19
    ''' characters leaves it empty.
    ''' </summary>
    Private xmlPath As String = Windows.Forms.Application.ExecutablePath.Substring(0, Math.Max(0, Windows.Forms.Application.ExecutablePath.Length - 19))

    Private Sub SelectSeasonButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSeasonButton.Click
        ' If the dialog is cancelled, nothing is assigned and any earlier selection stays in
        ' effect.
        Dim rc As DialogResult = OpenSeasonDialog.ShowDialog
        If rc = DialogResult.OK Then
            seasonFile = OpenSeasonDialog.FileName
            seasonFile = System.IO.Path.GetFileName(seasonFile)
            ' Cuts the file name off the end of the full path. For example, "C:\Data\S98.XYZ"
            ' gives seasonFile "S98.XYZ" (7 characters), and Substring(0, 15 - 7) leaves
            ' "C:\Data\".
            seasonFilePath = OpenSeasonDialog.FileName.Substring(0, OpenSeasonDialog.FileName.Length - seasonFile.Length)
        End If
    End Sub

    ''' <summary>
    ''' Imports the four tables in a fixed order. Each table's labels go from LightBlue to Yellow to
    ''' LightGreen, matching the legend panels. Nothing is done until a season is selected and a
    ''' dataset name typed.
    ''' </summary>
    Private Sub ImportSeasonButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSeasonButton.Click
        ' Or evaluates both tests. Either an empty dataset name or no selected file returns before
        ' any control or colour changes.
        If DatasetNameBox.Text = "" Or seasonFile = "" Then Exit Sub
        ' Disabling the inputs matters because the read loops call DoEvents. Without it, a second
        ' click could start another import while this one is still running.
        DatasetNameBox.Enabled = False
        SelectSeasonButton.Enabled = False
        ImportSeasonButton.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        ' Resetting all twelve labels to LightBlue clears the yellow and green left by a previous
        ' import before this one starts.
        StatSumHeaderLabel.BackColor = Color.LightBlue
        StatSumRecordLabel.BackColor = Color.LightBlue
        StatSumErrorLabel.BackColor = Color.LightBlue

        BatSumHeaderLabel.BackColor = Color.LightBlue
        BatSumRecordLabel.BackColor = Color.LightBlue
        BatSumErrorLabel.BackColor = Color.LightBlue

        PitSumHeaderLabel.BackColor = Color.LightBlue
        PitSumRecordLabel.BackColor = Color.LightBlue
        PitSumErrorLabel.BackColor = Color.LightBlue

        FldSumHeaderLabel.BackColor = Color.LightBlue
        FldSumRecordLabel.BackColor = Color.LightBlue
        FldSumErrorLabel.BackColor = Color.LightBlue

        'Create the new datavase we will put the records into
        Call CreateNewDatabase(mdbDir & DatasetNameBox.Text & ".mdb")

        'Get a file number for reading the data in from the sources
        Dim fileNum As Integer = FreeFile()
        ' These counters are reset before each table, so the record and error labels show counts
        ' for the current table only.
        Dim recordCtr As Integer = 0
        Dim errorCtr As Integer = 0
        'Variables for the output data
        Dim myData As DataSet
        Dim myDataConnection As OleDb.OleDbConnection
        Dim myDataAdapter As OleDb.OleDbDataAdapter
        Dim myCommandBuilder As OleDb.OleDbCommandBuilder
        Dim connString As String
        Dim newRow As DataRow
        ' Every Catch ex below names this variable without As, so each one assigns its exception
        ' to this single shared variable.
        Dim ex As Exception

        'Open the output data
        myData = New DataSet
        ' Builds the path from the same mdbDir and dataset name passed to CreateNewDatabase, so
        ' the adapters work on the database just created.
        connString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & DatasetNameBox.Text & ".mdb"
        myDataConnection = New OleDb.OleDbConnection(connString)
        myDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM Stat_Summary", myDataConnection)
        ' The command builder creates the INSERT command from the SELECT text, which Update needs
        ' to write the added rows.
        myCommandBuilder = New OleDb.OleDbCommandBuilder(myDataAdapter)
        ' This one connection stays open for all four tables and is closed once the import ends.
        myDataConnection.Open()
        Try
            ' Update(myData) looks for the default source name "Table". This mapping points it at
            ' the Stat_Summary DataTable that Fill creates.
            myDataAdapter.TableMappings.Add("Table", "Stat_Summary")

            StatSumHeaderLabel.BackColor = Color.Yellow
            StatSumRecordLabel.BackColor = Color.Yellow
            StatSumErrorLabel.BackColor = Color.Yellow


            Try
                ' Fill creates the Stat_Summary DataTable with the columns returned by SELECT *.
                ' NewRow depends on those columns. If Fill fails, myData.Tables("Stat_Summary")
                ' returns Nothing, so every record then fails in the inner Catch and is counted as
                ' an error.
                myDataAdapter.Fill(myData, "Stat_Summary")
            Catch ex
                MsgBox("Error filling dataset from Stat_Summary table in file " & mdbDir & DatasetNameBox.Text & ".mdb" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            ' Opens the selected file read-only in Random mode with a record length of 92 bytes.
            ' Each FileGet reads the next record in file order.
            FileOpen(fileNum, seasonFilePath & seasonFile, OpenMode.Random, OpenAccess.Read, OpenShare.Default, 92)

            ' EOF turns true once the last full record has been read. An empty file therefore adds
            ' no rows and leaves both counters at zero.
            Do While Not EOF(fileNum)
                Try
                    ' FileGet overwrites statSum with each record, so the structure holds only the
                    ' record currently being copied.
                    FileGet(fileNum, statSum)
                    newRow = myData.Tables("Stat_Summary").NewRow()
                    newRow("Vleague") = statSum.Vleague
                    newRow("Vdiv") = statSum.Vdiv
                    newRow("Vnam") = statSum.Vnam
                    newRow("Vruns") = statSum.Vruns
                    newRow("Vhits") = statSum.Vhits
                    newRow("Verrs") = statSum.Verrs
                    newRow("VLOB") = statSum.VLOB
                    newRow("VDPs") = statSum.VDPs
                    newRow("Hleague") = statSum.Hleague
                    newRow("Hdiv") = statSum.Hdiv
                    newRow("Hnam") = statSum.Hnam
                    newRow("Hrun") = statSum.Hrun
                    newRow("Hhit") = statSum.Hhit
                    newRow("Herr") = statSum.Herr
                    newRow("HLOB") = statSum.HLOB
                    newRow("HDPs") = statSum.HDPs
                    newRow("WP") = statSum.WP
                    newRow("LP") = statSum.LP
                    newRow("SP") = statSum.SP
                    newRow("Unused") = statSum.Unused
                    ' The row enters the table in the Added state, which makes the later Update
                    ' send it as an INSERT.
                    myData.Tables("Stat_Summary").Rows.Add(newRow)
                    newRow = Nothing
                    recordCtr += 1
                Catch ex
                    ' A record that fails to read or convert is skipped and counted, and the loop
                    ' goes on to the next record.
                    errorCtr += 1
                End Try
                StatSumRecordLabel.Text = recordCtr
                StatSumErrorLabel.Text = errorCtr
                ' DoEvents lets the form repaint so the counters update during a long read.
                ' Otherwise they would change only at the end.
                System.Windows.Forms.Application.DoEvents()
            Loop

            ' Closing the file before the next FreeFile call frees its number for the next
            ' companion file.
            FileClose(fileNum)

            Try
                ' All rows of this table are sent in one Update. No transaction is used, so rows
                ' inserted before an error stay in the database. The message box then lets the
                ' import go on to the next table.
                myDataAdapter.Update(myData)
            Catch ex
                MsgBox("Error updating Stat_Summary table!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            ' The adapter, builder and DataSet belong to this table only and are replaced below.
            ' The connection is left open because the next table reuses it.
            myDataAdapter.Dispose()
            myCommandBuilder.Dispose()
            myData.Dispose()

            StatSumHeaderLabel.BackColor = Color.LightGreen
            StatSumRecordLabel.BackColor = Color.LightGreen
            StatSumErrorLabel.BackColor = Color.LightGreen

            myData = New DataSet
            ' Same steps as for Stat_Summary, now on the shared open connection with
            ' Batting_Summary.
            myDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM Batting_Summary", myDataConnection)
            myCommandBuilder = New OleDb.OleDbCommandBuilder(myDataAdapter)
            ' This mapping is on a new adapter, so the name "Table" is free again and points
            ' Update at Batting_Summary.
            myDataAdapter.TableMappings.Add("Table", "Batting_Summary")

            BatSumHeaderLabel.BackColor = Color.Yellow
            BatSumRecordLabel.BackColor = Color.Yellow
            BatSumErrorLabel.BackColor = Color.Yellow

            Try
                ' As with Stat_Summary, if this Fill fails the table is missing and every batting
                ' record is counted as an error.
                myDataAdapter.Fill(myData, "Batting_Summary")
            Catch ex
                MsgBox("Error filling dataset from Batting_Summary table in file " & mdbDir & DatasetNameBox.Text & ".mdb" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            fileNum = FreeFile()
            recordCtr = 0
            errorCtr = 0

            ' Replaces the last three characters of the selected name. For example, "S98.XYZ"
            ' becomes "S98." + "STB". A name shorter than three characters makes Substring throw,
            ' which the outer Catch reports.
            FileOpen(fileNum, seasonFilePath & seasonFile.Substring(0, seasonFile.Length - 3) + "STB", OpenMode.Random, OpenAccess.Read, OpenShare.Default, 96)

            Do While Not EOF(fileNum)
                Try
                    ' Records here are 96 bytes long and are read into batter.
                    FileGet(fileNum, batter)
                    newRow = myData.Tables("Batting_Summary").NewRow()
                    newRow("BLeague") = batter.BLeague
                    newRow("BTmNam") = batter.BTmNam
                    newRow("BNam") = batter.BNam
                    newRow("BBats") = batter.BBats
                    newRow("BGameCtr") = batter.BGameCtr
                    newRow("BGames") = batter.BGames
                    newRow("BABs") = batter.BABs
                    newRow("BABsRHP") = batter.BABsRHP
                    newRow("BABsLHP") = batter.BABsLHP
                    newRow("BRuns") = batter.BRuns
                    newRow("BHits") = batter.BHits
                    newRow("BHitsRHP") = batter.BHitsRHP
                    newRow("BHitsLHP") = batter.BHitsLHP
                    newRow("BRBIs") = batter.BRBIs
                    newRow("B2Bs") = batter.B2Bs
                    newRow("B2BsRHP") = batter.B2BsRHP
                    newRow("B2BsLHP") = batter.B2BsLHP
                    newRow("B3Bs") = batter.B3Bs
                    newRow("B3BsRHP") = batter.B3BsRHP
                    newRow("B3BsLHP") = batter.B3BsLHP
                    newRow("BHRs") = batter.BHRs
                    newRow("BHRsRHP") = batter.BHRsRHP
                    newRow("BHRsLHP") = batter.BHRsLHP
                    newRow("BSBs") = batter.BSBs
                    newRow("BCSs") = batter.BCSs
                    newRow("BBBs") = batter.BBBs
                    newRow("BBBsRHP") = batter.BBBsRHP
                    newRow("BBBsLHP") = batter.BBBsLHP
                    newRow("BHB") = batter.BHB
                    newRow("BKs") = batter.BKs
                    newRow("BKsRHP") = batter.BKsRHP
                    newRow("BKsLHP") = batter.BKsLHP
                    newRow("BErrs") = batter.BErrs
                    newRow("BStreak") = batter.BStreak
                    newRow("BGDP") = batter.BGDP
                    newRow("BSacB") = batter.BSacB
                    newRow("BSacF") = batter.BSacF
                    ' Every column set above must exist in the table that Fill loaded, or the row
                    ' fails and is counted as an error.
                    myData.Tables("Batting_Summary").Rows.Add(newRow)
                    newRow = Nothing
                    recordCtr += 1
                Catch ex
                    errorCtr += 1
                End Try
                BatSumRecordLabel.Text = recordCtr
                BatSumErrorLabel.Text = errorCtr
                System.Windows.Forms.Application.DoEvents()
            Loop

            FileClose(fileNum)

            Try
                ' Writes the batting rows. An error here is reported, but pitching still runs.
                myDataAdapter.Update(myData)
            Catch ex
                MsgBox("Error updating Batting_Summary table!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            myDataAdapter.Dispose()
            myCommandBuilder.Dispose()
            myData.Dispose()

            BatSumHeaderLabel.BackColor = Color.LightGreen
            BatSumRecordLabel.BackColor = Color.LightGreen
            BatSumErrorLabel.BackColor = Color.LightGreen

            myData = New DataSet
            ' Pitching uses the same sequence on its own adapter and command builder.
            myDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM Pitching_Summary", myDataConnection)
            myCommandBuilder = New OleDb.OleDbCommandBuilder(myDataAdapter)
            myDataAdapter.TableMappings.Add("Table", "Pitching_Summary")

            PitSumHeaderLabel.BackColor = Color.Yellow
            PitSumRecordLabel.BackColor = Color.Yellow
            PitSumErrorLabel.BackColor = Color.Yellow

            Try
                myDataAdapter.Fill(myData, "Pitching_Summary")
            Catch ex
                MsgBox("Error filling dataset from Pitching_Summary table in file " & mdbDir & DatasetNameBox.Text & ".mdb" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            fileNum = FreeFile()
            recordCtr = 0
            errorCtr = 0

            ' The pitching companion file ends in STP and has 76-byte records.
            FileOpen(fileNum, seasonFilePath & seasonFile.Substring(0, seasonFile.Length - 3) + "STP", OpenMode.Random, OpenAccess.Read, OpenShare.Default, 76)

            Do While Not EOF(fileNum)
                Try
                    ' pitcher is overwritten by each FileGet, the same way as statSum and batter.
                    FileGet(fileNum, pitcher)
                    newRow = myData.Tables("Pitching_Summary").NewRow()
                    newRow("PLeague") = pitcher.PLeague
                    newRow("PTmNam") = pitcher.PTmNam
                    newRow("PNam") = pitcher.PNam
                    newRow("PThrows") = pitcher.PThrows
                    newRow("PGameCtr") = pitcher.PGameCtr
                    newRow("PGames") = pitcher.PGames
                    newRow("PStarts") = pitcher.PStarts
                    newRow("PCGs") = pitcher.PCGs
                    newRow("PShOs") = pitcher.PShOs
                    newRow("PInns") = pitcher.PInns
                    newRow("P3rds") = pitcher.P3rds
                    newRow("PRuns") = pitcher.PRuns
                    newRow("PERuns") = pitcher.PERuns
                    newRow("PHits") = pitcher.PHits
                    newRow("P2Bs") = pitcher.P2Bs
                    newRow("P3Bs") = pitcher.P3Bs
                    newRow("PHRs") = pitcher.PHRs
                    newRow("PBBs") = pitcher.PBBs
                    newRow("PHB") = pitcher.PHB
                    newRow("PSOs") = pitcher.PSOs
                    newRow("PWin") = pitcher.PWin
                    newRow("PLoss") = pitcher.PLoss
                    newRow("PSave") = pitcher.PSave
                    newRow("PBS") = pitcher.PBS
                    newRow("PBF") = pitcher.PBF
                    newRow("PDaysOff") = pitcher.PDaysOff
                    newRow("PJDate") = pitcher.PJDate
                    myData.Tables("Pitching_Summary").Rows.Add(newRow)
                    newRow = Nothing
                    recordCtr += 1
                Catch ex
                    errorCtr += 1
                End Try
                PitSumRecordLabel.Text = recordCtr
                PitSumErrorLabel.Text = errorCtr
                System.Windows.Forms.Application.DoEvents()
            Loop

            FileClose(fileNum)

            Try
                ' Inserts the pitching rows collected above through the command builder's INSERT.
                myDataAdapter.Update(myData)
            Catch ex
                MsgBox("Error updating Pitching_Summary table!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            ' These objects are released before the fielding set is created in the same variables.
            myDataAdapter.Dispose()
            myCommandBuilder.Dispose()
            myData.Dispose()

            PitSumHeaderLabel.BackColor = Color.LightGreen
            PitSumRecordLabel.BackColor = Color.LightGreen
            PitSumErrorLabel.BackColor = Color.LightGreen

            myData = New DataSet
            ' Fielding is the last table, and the shared connection is used once more.
            myDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM Fielding_Summary", myDataConnection)
            myCommandBuilder = New OleDb.OleDbCommandBuilder(myDataAdapter)
            myDataAdapter.TableMappings.Add("Table", "Fielding_Summary")

            FldSumHeaderLabel.BackColor = Color.Yellow
            FldSumRecordLabel.BackColor = Color.Yellow
            FldSumErrorLabel.BackColor = Color.Yellow

            Try
                myDataAdapter.Fill(myData, "Fielding_Summary")
            Catch ex
                MsgBox("Error filling dataset from Fielding_Summary table in file " & mdbDir & DatasetNameBox.Text & ".mdb" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            fileNum = FreeFile()
            recordCtr = 0
            errorCtr = 0

            ' The fielding companion file ends in STF and has 116-byte records.
            FileOpen(fileNum, seasonFilePath & seasonFile.Substring(0, seasonFile.Length - 3) + "STF", OpenMode.Random, OpenAccess.Read, OpenShare.Default, 116)

            ' This table is the only one that calls Initialize on its structure, and it does so
            ' once before the read loop.
            fielder.Initialize()

            Do While Not EOF(fileNum)
                Try
                    FileGet(fileNum, fielder)
                    newRow = myData.Tables("Fielding_Summary").NewRow()
                    newRow("FLeague") = fielder.FLeague
                    newRow("FTmNam") = fielder.FTmNam
                    newRow("FNam") = fielder.FNam
                    newRow("FThrows") = fielder.FThrows
                    newRow("FCount") = fielder.FCount
                    ' FGamesByPos is read at indexes 0 to 11, twelve columns, while the three
                    ' arrays below are read at indexes 0 to 9.
                    newRow("FGamesByPos0") = fielder.FGamesByPos(0)
                    newRow("FGamesByPos1") = fielder.FGamesByPos(1)
                    newRow("FGamesByPos2") = fielder.FGamesByPos(2)
                    newRow("FGamesByPos3") = fielder.FGamesByPos(3)
                    newRow("FGamesByPos4") = fielder.FGamesByPos(4)
                    newRow("FGamesByPos5") = fielder.FGamesByPos(5)
                    newRow("FGamesByPos6") = fielder.FGamesByPos(6)
                    newRow("FGamesByPos7") = fielder.FGamesByPos(7)
                    newRow("FGamesByPos8") = fielder.FGamesByPos(8)
                    newRow("FGamesByPos9") = fielder.FGamesByPos(9)
                    newRow("FGamesByPos10") = fielder.FGamesByPos(10)
                    newRow("FGamesByPos11") = fielder.FGamesByPos(11)
                    newRow("FErrsByPos0") = fielder.FErrsByPos(0)
                    newRow("FErrsByPos1") = fielder.FErrsByPos(1)
                    newRow("FErrsByPos2") = fielder.FErrsByPos(2)
                    newRow("FErrsByPos3") = fielder.FErrsByPos(3)
                    newRow("FErrsByPos4") = fielder.FErrsByPos(4)
                    newRow("FErrsByPos5") = fielder.FErrsByPos(5)
                    newRow("FErrsByPos6") = fielder.FErrsByPos(6)
                    newRow("FErrsByPos7") = fielder.FErrsByPos(7)
                    newRow("FErrsByPos8") = fielder.FErrsByPos(8)
                    newRow("FErrsByPos9") = fielder.FErrsByPos(9)
                    newRow("FPutOutsByPos0") = fielder.FPutOutsByPos(0)
                    newRow("FPutOutsByPos1") = fielder.FPutOutsByPos(1)
                    newRow("FPutOutsByPos2") = fielder.FPutOutsByPos(2)
                    newRow("FPutOutsByPos3") = fielder.FPutOutsByPos(3)
                    newRow("FPutOutsByPos4") = fielder.FPutOutsByPos(4)
                    newRow("FPutOutsByPos5") = fielder.FPutOutsByPos(5)
                    newRow("FPutOutsByPos6") = fielder.FPutOutsByPos(6)
                    newRow("FPutOutsByPos7") = fielder.FPutOutsByPos(7)
                    newRow("FPutOutsByPos8") = fielder.FPutOutsByPos(8)
                    newRow("FPutOutsByPos9") = fielder.FPutOutsByPos(9)
                    newRow("FAssistsByPos0") = fielder.FAssistsByPos(0)
                    newRow("FAssistsByPos1") = fielder.FAssistsByPos(1)
                    newRow("FAssistsByPos2") = fielder.FAssistsByPos(2)
                    newRow("FAssistsByPos3") = fielder.FAssistsByPos(3)
                    newRow("FAssistsByPos4") = fielder.FAssistsByPos(4)
                    newRow("FAssistsByPos5") = fielder.FAssistsByPos(5)
                    newRow("FAssistsByPos6") = fielder.FAssistsByPos(6)
                    newRow("FAssistsByPos7") = fielder.FAssistsByPos(7)
                    newRow("FAssistsByPos8") = fielder.FAssistsByPos(8)
                    newRow("FAssistsByPos9") = fielder.FAssistsByPos(9)
                    myData.Tables("Fielding_Summary").Rows.Add(newRow)
                    newRow = Nothing
                    recordCtr += 1
                Catch ex
                    errorCtr += 1
                    ' Unlike the other three tables, each failed fielding record also shows a
                    ' message box, which holds up the loop until it is dismissed.
                    MsgBox(ex.Message)
                End Try
                ' The counters update on every pass, whether or not the record succeeded.
                FldSumRecordLabel.Text = recordCtr
                FldSumErrorLabel.Text = errorCtr
                System.Windows.Forms.Application.DoEvents()
            Loop

            FileClose(fileNum)

            Try
                ' Writes the fielding rows. After this, the green labels mark all four tables as
                ' done.
                myDataAdapter.Update(myData)
            Catch ex
                MsgBox("Error updating Fielding_Summary table!" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            End Try

            ' This releases the last table's objects. The connection is closed in Finally.
            myDataAdapter.Dispose()
            myCommandBuilder.Dispose()
            myData.Dispose()

            FldSumHeaderLabel.BackColor = Color.LightGreen
            FldSumRecordLabel.BackColor = Color.LightGreen
            FldSumErrorLabel.BackColor = Color.LightGreen

        Catch ex
            ' A companion file that cannot be opened ends the import here.
            MsgBox("Error importing season file " & seasonFilePath & seasonFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        Finally
            ' fileNum holds the last number assigned. If an exception left a read loop early, the
            ' file still open under that number is closed here.
            FileClose(fileNum)
            ' Finally runs on both normal and failed imports. It closes the shared connection and
            ' gives back the controls disabled at the start, so another import can be started.
            myDataConnection.Close()
            ImportSeasonButton.Enabled = True
            SelectSeasonButton.Enabled = True
            DatasetNameBox.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
