Imports System.IO
Imports ADODB
Imports ADOX
Imports System.Data.OleDb


Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    Private Sub CreateWebsiteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'show hourglass cursor
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the cursor and status text repaint before the blocking database reads
        ' begin.
        Application.DoEvents()

        'show progress
        StartFile.homeForm.StatusLabel.Text = "Loading " & Path.GetFileName(mdbDir & ssnFile) & " - 0 % Complete..."
        Application.DoEvents()

        'load custom colors
        LoadCustomColors()

        'set up colors
        SetUpColors()

        'load season
        'show progress
        StartFile.homeForm.StatusLabel.Text = "Loading " & Path.GetFileName(mdbDir & ssnFile) & " - 10 % Complete..."
        Application.DoEvents()

        '**** open a connection to the access database ****
        ' Declare a data adapter to fill the data set
        Dim da As OleDbDataAdapter
        Dim connectString As String
        ' Build the connection stringto the data source
        connectString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile
        ' Retrieve all data from the Stat_Summary table
        da = New OleDbDataAdapter("SELECT * FROM Stat_Summary", connectString)

        LoadedSeasonLabel.Text = "Current Season Loaded:  " & Path.GetFileNameWithoutExtension(mdbDir & ssnFile)

        ' Map the Stat_Summary table to the dataset
        da.TableMappings.Add("Table", "Stat_Summary")
        Try
            ' A failed fill only shows a message and loading carries on, so later tables still
            ' load and this one may be missing or empty.
            da.Fill(ds, "Stat_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " & mdbDir & ssnFile & ControlChars.CrLf & ControlChars.CrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        ' The adapter variable is reused for each table, so each instance is disposed before the
        ' next is assigned.
        da.Dispose()

        'show progress
        StartFile.homeForm.StatusLabel.Text = "Loading " & Path.GetFileName(mdbDir & ssnFile) & " - 25 % Complete..."
        Application.DoEvents()

        ' Rows come back ordered by BABs descending, with BNam then BRBIs breaking ties, so
        ' anything that walks this table in row order sees that order.
        da = New OleDbDataAdapter("SELECT * FROM Batting_Summary ORDER BY BABs DESC, BNam ASC, BRBIs DESC", connectString)
        ' Map the Batting_Summary table to the dataset
        da.TableMappings.Add("Table", "Batting_Summary")
        Try
            da.Fill(ds, "Batting_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " & mdbDir & ssnFile & ControlChars.CrLf & ControlChars.CrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        da.Dispose()

        'show progress
        StartFile.homeForm.StatusLabel.Text = "Loading " & Path.GetFileName(mdbDir & ssnFile) & " - 50 % Complete..."
        Application.DoEvents()

        ' Pitchers are ordered the same way, by PInns descending, with PNam then PGames breaking
        ' ties.
        da = New OleDbDataAdapter("SELECT * FROM Pitching_Summary ORDER BY PInns DESC, PNam ASC, PGames DESC", connectString)
        ' Map the Pitching_Summary table to the dataset
        da.TableMappings.Add("Table", "Pitching_Summary")
        Try
            da.Fill(ds, "Pitching_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " & mdbDir & ssnFile & ControlChars.CrLf & ControlChars.CrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        da.Dispose()

        'show progress
        StartFile.homeForm.StatusLabel.Text = "Loading " & Path.GetFileName(mdbDir & ssnFile) & " - 75 % Complete..."
        Application.DoEvents()

        da = New OleDbDataAdapter("SELECT * FROM Fielding_Summary", connectString)
        ' Map the Fielding_Summary table to the dataset
        da.TableMappings.Add("Table", "Fielding_Summary")
        Try
            da.Fill(ds, "Fielding_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " & mdbDir & ssnFile & ControlChars.CrLf & ControlChars.CrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        da.Dispose()

        'show progress
        StartFile.homeForm.StatusLabel.Text = "Loading " & Path.GetFileName(mdbDir & ssnFile) & " - 100 % Complete..."
        Application.DoEvents()

        StartFile.homeForm.StatusLabel.Text = "Currently working with " & Path.GetFileName(mdbDir & ssnFile)
        Application.DoEvents()

        'reset cursor
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub GenerateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateButton.Click

        'set cursor to show that PC is working (hourglass)
        'disable Generate button so another gen cannot be done
        'disable tabbed control so other settings cannot be changed
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents during generation lets queued clicks run, so the button and tabs stay disabled
        ' to stop a second run starting over this one.
        GenerateButton.Enabled = False
        TabControl1.Enabled = False

        'do index first - get items and make line again, might as well add stats, especially sec. items!
        DoIndexPage()

        'do the reports
        DoBattingReports()
        DoPitchingReports()
        DoFieldingReports()

        DoAssnBattingLeadersA()
        DoLeagueBattingLeadersA()
        DoAssnPitchingLeadersA()
        DoLeaguePitchingLeadersA()

        'set things back to normal (hourglass, re-enable Generate, re-enable TabControl
        TabControl1.Enabled = True
        GenerateButton.Enabled = True
        Me.Cursor = Cursors.Default
        ProgressLabel.Text = "Done!"
        Application.DoEvents()
    End Sub

    Private Function DoStandingsHeaderLine1() As String
        Dim ColorsAsText As String, TextColor As String
        ColorsAsText = GetColorAsText(StandingsTitleBackColor)
        TextColor = GetColorAsText(StandingsTitleTextColor)
        ' The column spans here (7 + 3 + 3 + 7 = 20) must match the 20 cells in
        ' DoStandingsHeaderLine2. Adding or removing a column there means changing a span here.
        Return "<TR BGCOLOR=" & Chr(34) & "#" & ColorsAsText & Chr(34) & "><TD COLSPAN=7><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">&nbsp</FONT></B></TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Home</FONT></B></TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Road</FONT></B></TD><TD COLSPAN=7 ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">&nbsp</FONT></B></TD></TR>"
    End Function

    Private Function DoStandingsHeaderLine2() As String
        Dim ColorsAsText As String, TextColor As String
        ColorsAsText = GetColorAsText(StandingsTitleBackColor)
        TextColor = GetColorAsText(StandingsTitleTextColor)
        Return "<TR BGCOLOR=" & Chr(34) & "#" & ColorsAsText & Chr(34) & "><TD><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Team</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">W</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">L</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">PCT</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">GB</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Home</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Road</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">RS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">RA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Score</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">RS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">RA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Score</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">RS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">RA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Hits</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Errs</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">LOB</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">DP</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=" & Chr(34) & "#" & TextColor & Chr(34) & ">Game Score</FONT></B></TD></B></TR>"
    End Function

    Private Sub DoSplitBoxFile()

        ' VB.NET applies As Integer to all three names, so the file numbers and the counter share
        ' one type.
        Dim i, OutFile, MyFileNumber As Integer
        Dim s, Divider As String

        'create the divider to look for as new file is read in
        Divider = "-----------------------"

        'check existence of original box file
        If Not File.Exists(mdbDir & "BOXSCORE") Then
            ' useBox records whether a BOXSCORE file exists. When it is missing, nothing is opened
            ' or created.
            useBox = False
            Exit Sub 'no file there, so set flag to False and exit
        Else
            useBox = True
        End If

        'get a file
        MyFileNumber = FreeFile()

        'counter
        i = 1

        'open and process file
        FileOpen(MyFileNumber, mdbDir & "BOXSCORE", OpenMode.Input, OpenAccess.Read)
        OutFile = 0
        s = ""
        ' Any text before the first divider is read and dropped, because i stays 1 until a divider
        ' line opens the first game file.
        Do Until EOF(MyFileNumber)

            'get line only if needed; otherwise we handle it at end of split loop
            If i = 1 Then s = LineInput(MyFileNumber)

            'check if we have divider at head of file
            If s.Contains(Divider) Then

                'open file to create and increment counter
                OutFile = FreeFile()
                ' Each game goes to its own "Game N.box" file in mdbDir, numbered from 1 in the
                ' order the games appear.
                FileOpen(OutFile, mdbDir & "Game " & i & ".box", OpenMode.Output, OpenAccess.Write)

                'print first line
                PrintLine(OutFile, s)

                'go through rest of file until divider or EOF
                Do Until EOF(MyFileNumber)

                    'get line
                    s = LineInput(MyFileNumber)

                    'if we hit divider, and end of game, then close and stop processing
                    If s.Contains(Divider) Then Exit Do

                    'process line
                    PrintLine(OutFile, s)

                Loop

                'close the out file to flush it
                FileClose(OutFile)

                'increment counter
                i += 1

                'show progress every 5 games
                If ((i - 1) Mod 5) = 0 Then
                    ProgressLabel.Text = "Processing Box Scores... " & (i - 1) & " Completed"
                    Application.DoEvents()
                End If

            End If

        Loop

        'close the in file
        FileClose(MyFileNumber)

    End Sub

End Class
