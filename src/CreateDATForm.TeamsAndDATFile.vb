' Loads four summary tables from a Jet database into the shared dataset ds, then lets the user
' narrow by league, division and team to view one team's games, batting, pitching or fielding
' rows. It also writes a team's roster lists into a fixed-layout .dat text file. The selection
' buttons depend on each other in order: the league button fills DivisionBox, the division button
' fills TeamBox from the LeagueBox and DivisionBox text, and the team button filters on LeagueBox
' and TeamBox. Picking a team in TeamsListView resets the editor and puts a header row at index 0
' of each roster list, which ButtonStart_Click skips when writing.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Image
Partial Public Class CreateDATForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releases the dataset that Load fills and that every selection handler reads, so it must not
    ''' be used after the form closes.
    ''' </summary>
    Private Sub CreateDATForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ds.Dispose()
    End Sub
    ''' <summary>
    ''' Runs four fills in a row on the UI thread and reports 0, 25, 50, 75 and 100 percent on the
    ''' home form's status label between them. A failed fill shows a message box and loading carries
    ''' on with the next table, so the form can open with fewer tables than expected.
    ''' </summary>
    Private Sub CreateDATForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As OleDbDataAdapter
        Dim item As ListViewItem
        Dim pp As Integer

        ' The DoEvents calls let the wait cursor and status text repaint before each blocking
        ' fill, because nothing else pumps messages while Load runs.
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        homeForm.StatusLabel.Text = "Loading " + Path.GetFileName(mdbDir + ssnFile) + " - 0 % Complete..."
        Application.DoEvents()

        ' mdbDir and ssnFile are joined by plain concatenation, so any path separator between them
        ' has to come from the values themselves.
        Dim connectString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + mdbDir + ssnFile

        ' Every game is loaded for the league, division and scores views; the team list takes one
        ' entry per visiting team name.
        da = New OleDbDataAdapter("SELECT * FROM Stat_Summary", connectString)
        da.TableMappings.Add("Table", "Stat_Summary")
        Try
            da.Fill(ds, "Stat_Summary")
            ' Passing True makes ToTable return distinct values, so a team that only ever appears
            ' as the home side gets no entry in the list.
            Dim teams As DataTable = ds.Tables("Stat_Summary").DefaultView.ToTable(True, "Vnam")
            For pp = 0 To teams.Rows.Count - 1
                item = New ListViewItem()
                item.Text = teams.Rows(pp)("Vnam").ToString()
                TeamsListView.Items.Add(item)
            Next
        Catch ex As Exception
            MsgBox("Error filling dataset from file " + mdbDir + ssnFile + vbCrLf + vbCrLf + ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        homeForm.StatusLabel.Text = "Loading " + Path.GetFileName(mdbDir + ssnFile) + " - 25 % Complete..."
        Application.DoEvents()
        ' A width of -2 asks the ListView to size the column automatically instead of using a
        ' fixed pixel count.
        TeamsListView.Columns(0).Width = -2

        da.Dispose()

        ' The ORDER BY fixes the order that SelectTeamButton_Click later shows batting rows in.
        ' Pitching rows below are sorted the same way, while fielding rows come back in whatever
        ' order the provider returns.
        da = New OleDbDataAdapter("SELECT * FROM Batting_Summary ORDER BY BABs DESC, BNam ASC, BRBIs DESC", connectString)
        da.TableMappings.Add("Table", "Batting_Summary")
        Try
            da.Fill(ds, "Batting_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " + mdbDir + ssnFile + vbCrLf + vbCrLf + ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        da.Dispose()

        homeForm.StatusLabel.Text = "Loading " + Path.GetFileName(mdbDir + ssnFile) + " - 50 % Complete..."
        Application.DoEvents()
        da = New OleDbDataAdapter("SELECT * FROM Pitching_Summary ORDER BY PInns DESC, PNam ASC, PGames DESC", connectString)
        da.TableMappings.Add("Table", "Pitching_Summary")
        Try
            da.Fill(ds, "Pitching_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " + mdbDir + ssnFile + vbCrLf + vbCrLf + ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        da.Dispose()

        homeForm.StatusLabel.Text = "Loading " + Path.GetFileName(mdbDir + ssnFile) + " - 75 % Complete..."
        Application.DoEvents()
        da = New OleDbDataAdapter("SELECT * FROM Fielding_Summary", connectString)
        da.TableMappings.Add("Table", "Fielding_Summary")
        Try
            da.Fill(ds, "Fielding_Summary")
        Catch ex As Exception
            MsgBox("Error filling dataset from file " + mdbDir + ssnFile + vbCrLf + vbCrLf + ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try
        da.Dispose()

        homeForm.StatusLabel.Text = "Loading " + Path.GetFileName(mdbDir + ssnFile) + " - 100 % Complete..."
        Application.DoEvents()

        Me.Cursor = Cursors.Default
        homeForm.StatusLabel.Text = "Currently working with " + Path.GetFileName(mdbDir + ssnFile)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Rebuilds DivisionBox with each distinct Vdiv value among games whose visiting league equals
    ''' LeagueBox.Text. For example, rows (AL, East), (AL, East), (AL, West) and (NL, East) with
    ''' league AL give East and West. Only the visiting side's league and division are read.
    ''' </summary>
    Private Sub SelectLeagueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectLeagueButton.Click
        Dim listed As Boolean
        Dim oo As Integer
        Dim pp As Integer

        Me.Cursor = Cursors.WaitCursor
        listed = False
        DivisionBox.Items.Clear()
        ' TeamBox is cleared as well, so no team from a previously chosen league stays selectable.
        TeamBox.Items.Clear()
        For oo = 0 To ds.Tables("Stat_Summary").Rows.Count - 1
            listed = False
            ' Finds duplicates with a linear scan of the items already added, so the work grows
            ' with rows times divisions.
            For pp = 0 To DivisionBox.Items.Count - 1
                If ds.Tables("Stat_Summary").Rows(oo)("Vdiv").ToString() = DivisionBox.GetItemText(DivisionBox.Items.Item(pp)) Then
                    listed = True
                    Exit For
                End If
            Next
            If listed = False Then
                If ds.Tables("Stat_Summary").Rows(oo)("Vleague").ToString() = LeagueBox.Text Then
                    DivisionBox.Items.Add(ds.Tables("Stat_Summary").Rows(oo)("Vdiv").ToString())
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Works the same way as the league button, one level down: each distinct visiting team name
    ''' whose league and division match the two boxes is added to TeamBox.
    ''' </summary>
    Private Sub SelectDivisionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDivisionButton.Click
        Dim listed As Boolean
        Dim oo As Integer
        Dim pp As Integer

        Me.Cursor = Cursors.WaitCursor
        listed = False
        TeamBox.Items.Clear()
        For oo = 0 To ds.Tables("Stat_Summary").Rows.Count - 1
            listed = False
            For pp = 0 To TeamBox.Items.Count - 1
                If ds.Tables("Stat_Summary").Rows(oo)("Vnam").ToString() = TeamBox.GetItemText(TeamBox.Items.Item(pp)) Then
                    listed = True
                    Exit For
                End If
            Next
            If listed = False Then
                If ds.Tables("Stat_Summary").Rows(oo)("Vleague").ToString() = LeagueBox.Text And ds.Tables("Stat_Summary").Rows(oo)("Vdiv").ToString() = DivisionBox.Text Then
                    TeamBox.Items.Add(ds.Tables("Stat_Summary").Rows(oo)("Vnam").ToString())
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears the grid and its columns, then fills them from whichever view radio is checked,
    ''' keeping only rows for the team in TeamBox within the league in LeagueBox.
    ''' </summary>
    Private Sub SelectTeamButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectTeamButton.Click
        Dim pp As Integer
        Dim qq As Integer
        Dim rr As Integer
        Dim ss As Integer
        Dim item As ListViewItem
        Dim wins As Integer
        Dim losses As Integer
        Dim RoadWins As Integer
        Dim RoadLosses As Integer
        Dim HomeWins As Integer
        Dim HomeLosses As Integer
        Dim StreakWins As Integer
        Dim StreakLosses As Integer

        Me.Cursor = Cursors.WaitCursor
        DataListView.Items.Clear()
        DataListView.Columns.Clear()

        ' Game rows are taken in dataset row order, and the computed columns hold running totals
        ' up to and including each game. Games played as visitor update the road record and home
        ' games update the home record.
        If ScoresRadio.Checked Then
            wins = 0
            losses = 0
            RoadWins = 0
            RoadLosses = 0
            HomeWins = 0
            HomeLosses = 0
            StreakWins = 0
            StreakLosses = 0
            For qq = 0 To ds.Tables("Stat_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Stat_Summary").Columns(qq).ColumnName, 75, HorizontalAlignment.Left)
            Next
            ' These five extra columns line up with the five values appended to each game row
            ' below. Every matching row adds all five, because the ElseIf repeats the second half
            ' of the outer test.
            DataListView.Columns.Add("W/L", 75, HorizontalAlignment.Left)
            DataListView.Columns.Add("Streak", 75, HorizontalAlignment.Left)
            DataListView.Columns.Add("Record", 75, HorizontalAlignment.Left)
            DataListView.Columns.Add("HRecord", 75, HorizontalAlignment.Left)
            DataListView.Columns.Add("RRecord", 75, HorizontalAlignment.Left)
            For rr = 0 To ds.Tables("Stat_Summary").Rows.Count - 1
                ' A game qualifies when the chosen team is either the visiting or the home side in
                ' the selected league.
                If (ds.Tables("Stat_Summary").Rows(rr)("Vleague").ToString() = LeagueBox.Text And ds.Tables("Stat_Summary").Rows(rr)("Vnam").ToString() = TeamBox.Text) Or (ds.Tables("Stat_Summary").Rows(rr)("Hleague").ToString() = LeagueBox.Text And ds.Tables("Stat_Summary").Rows(rr)("Hnam").ToString() = TeamBox.Text) Then
                    item = New ListViewItem
                    For ss = 0 To ds.Tables("Stat_Summary").Columns.Count - 1
                        If ss = 0 Then
                            item.Text = ds.Tables("Stat_Summary").Rows(rr)(ss).ToString()
                        Else
                            item.SubItems.Add(ds.Tables("Stat_Summary").Rows(rr)(ss).ToString())
                        End If
                    Next
                    If ds.Tables("Stat_Summary").Rows(rr)("Vleague").ToString() = LeagueBox.Text And ds.Tables("Stat_Summary").Rows(rr)("Vnam").ToString() = TeamBox.Text Then
                        ' A tie in runs fails the greater-than test, so it counts as a visitor
                        ' loss here and as a home win in the branch below.
                        If CInt(ds.Tables("Stat_Summary").Rows(rr)("Vruns")) > CInt(ds.Tables("Stat_Summary").Rows(rr)("Hrun")) Then
                            item.SubItems.Add("W")
                            wins = wins + 1
                            RoadWins = RoadWins + 1
                            StreakWins = StreakWins + 1
                            ' Each result resets the opposite streak counter, so after any game
                            ' only one counter is nonzero. Games W, W, L show W(1), W(2), L(1) and
                            ' records (1-0), (2-0), (2-1).
                            StreakLosses = 0
                        Else
                            item.SubItems.Add("L")
                            losses = losses + 1
                            RoadLosses = RoadLosses + 1
                            StreakLosses = StreakLosses + 1
                            StreakWins = 0
                        End If
                    ElseIf ds.Tables("Stat_Summary").Rows(rr)("Hleague").ToString() = LeagueBox.Text And ds.Tables("Stat_Summary").Rows(rr)("Hnam").ToString() = TeamBox.Text Then
                        If CInt(ds.Tables("Stat_Summary").Rows(rr)("Vruns")) > CInt(ds.Tables("Stat_Summary").Rows(rr)("Hrun")) Then
                            losses = losses + 1
                            HomeLosses = HomeLosses + 1
                            StreakLosses = StreakLosses + 1
                            StreakWins = 0
                            item.SubItems.Add("L")
                        Else
                            wins = wins + 1
                            HomeWins = HomeWins + 1
                            StreakWins = StreakWins + 1
                            StreakLosses = 0
                            item.SubItems.Add("W")
                        End If
                    End If

                    If StreakWins > 0 Then
                        item.SubItems.Add("W(" + CStr(StreakWins) + ")")
                    Else
                        item.SubItems.Add("L(" + CStr(StreakLosses) + ")")
                    End If

                    item.SubItems.Add("(" + CStr(wins) + "-" + CStr(losses) + ")")
                    item.SubItems.Add("(" + CStr(HomeWins) + "-" + CStr(HomeLosses) + ")")
                    item.SubItems.Add("(" + CStr(RoadWins) + "-" + CStr(RoadLosses) + ")")

                    DataListView.Items.Add(item)
                    item = Nothing
                End If
            Next
            For tt As Integer = 0 To DataListView.Columns.Count - 1
                DataListView.Columns(tt).Width = -2
            Next
        End If
        ' The batting, pitching and fielding views differ only in table and filter columns. Each
        ' copies every column, with the first value as the item text and the rest as subitems, so
        ' the subitems stay aligned with the headers.
        If BattingRadio.Checked Then
            For qq = 0 To ds.Tables("Batting_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Batting_Summary").Columns(qq).ColumnName, 75, HorizontalAlignment.Left)
            Next

            For pp = 0 To ds.Tables("Batting_Summary").Rows.Count - 1
                If ds.Tables("Batting_Summary").Rows(pp)("BLeague").ToString() = LeagueBox.Text And ds.Tables("Batting_Summary").Rows(pp)("BTmNam").ToString() = TeamBox.Text Then
                    item = New ListViewItem
                    For qq = 0 To ds.Tables("Batting_Summary").Columns.Count - 1
                        If qq = 0 Then
                            item.Text = ds.Tables("Batting_Summary").Rows(pp)(qq).ToString()
                        Else
                            item.SubItems.Add(ds.Tables("Batting_Summary").Rows(pp)(qq).ToString())
                        End If
                    Next
                    DataListView.Items.Add(item)
                    item = Nothing
                End If
            Next
            For tt As Integer = 0 To DataListView.Columns.Count - 1
                DataListView.Columns(tt).Width = -2
            Next
        End If
        If PitchingRadio.Checked Then
            For qq = 0 To ds.Tables("Pitching_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Pitching_Summary").Columns(qq).ColumnName, 75, HorizontalAlignment.Left)
            Next

            For pp = 0 To ds.Tables("Pitching_Summary").Rows.Count - 1
                If ds.Tables("Pitching_Summary").Rows(pp)("PLeague").ToString() = LeagueBox.Text And ds.Tables("Pitching_Summary").Rows(pp)("PTmNam").ToString() = TeamBox.Text Then
                    item = New ListViewItem
                    For qq = 0 To ds.Tables("Pitching_Summary").Columns.Count - 1
                        If qq = 0 Then
                            item.Text = ds.Tables("Pitching_Summary").Rows(pp)(qq).ToString()
                        Else
                            item.SubItems.Add(ds.Tables("Pitching_Summary").Rows(pp)(qq).ToString())
                        End If
                    Next
                    DataListView.Items.Add(item)
                    item = Nothing
                End If
            Next
            For tt As Integer = 0 To DataListView.Columns.Count - 1
                DataListView.Columns(tt).Width = -2
            Next
        End If
        If FieldingRadio.Checked Then
            For qq = 0 To ds.Tables("Fielding_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Fielding_Summary").Columns(qq).ColumnName, 75, HorizontalAlignment.Left)
            Next

            For pp = 0 To ds.Tables("Fielding_Summary").Rows.Count - 1
                If ds.Tables("Fielding_Summary").Rows(pp)("FLeague").ToString() = LeagueBox.Text And ds.Tables("Fielding_Summary").Rows(pp)("FTmNam").ToString() = TeamBox.Text Then
                    item = New ListViewItem
                    For qq = 0 To ds.Tables("Fielding_Summary").Columns.Count - 1
                        If qq = 0 Then
                            item.Text = ds.Tables("Fielding_Summary").Rows(pp)(qq).ToString()
                        Else
                            item.SubItems.Add(ds.Tables("Fielding_Summary").Rows(pp)(qq).ToString())
                        End If
                    Next
                    DataListView.Items.Add(item)
                    item = Nothing
                End If
            Next
            For tt As Integer = 0 To DataListView.Columns.Count - 1
                DataListView.Columns(tt).Width = -2
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the roster as a .dat file named after DATNameBox under datDir. With an empty name the
    ''' method returns before creating any file, and OpenMode.Output replaces any existing file with
    ''' that name.
    ''' </summary>
    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
        Dim datFile As Integer
        Dim oo As Integer
        Dim lg As String
        Dim dv As String
        Dim dp As String
        Dim pe As String
        Dim colorOption As String
        Dim ys As String
        Dim optionsLine As String
        Dim nt As String
        Dim hasOptions As Boolean
        Dim ph As String

        If DATNameBox.Text = "" Then
            Exit Sub
        End If

        datFile = FreeFile()

        FileOpen(datFile, datDir & DATNameBox.Text & ".dat", OpenMode.Output, OpenAccess.Write, OpenShare.Default)

        lg = ""
        dv = ""
        dp = ""
        pe = ""
        colorOption = ""
        ys = ""
        nt = ""
        hasOptions = False
        optionsLine = ""

        ' Empty league and division fields become one space each, which keeps the header line's
        ' field positions fixed.
        If TeamLeagueBox.Text = "" Then
            lg = " "
        Else
            lg = TeamLeagueBox.Text
        End If
        If TeamDivisionBox.Text = "" Then
            dv = " "
        Else
            dv = TeamDivisionBox.Text
        End If
        If DATDisplayBox.Text = "" Then
            dp = "            "
        Else
            ' Pads the display name with spaces to 12 characters, so "Aces" becomes "Aces"
            ' followed by eight spaces. StrDup needs a count of zero or more, so the text has to
            ' be 12 characters or fewer.
            dp = DATDisplayBox.Text & StrDup(12 - DATDisplayBox.Text.Length, " ")
        End If

        If ParkEffectBox.Text = "" Then
            pe = ""
        Else
            pe = "PE=" & ParkEffectBox.Text
        End If

        ph = ""
        If picturePath <> "" Then
            ph = "PH=" & picturePath
        End If

        If ColorComboBox.Text = "" Or ColorComboBox.Text = "Default" Then
            colorOption = ""
        Else
            colorOption = "COL=" & ColorComboBox.Text
        End If
        If YearBox.Text = "" Then
            ys = "    "
        Else
            ' The year field is padded to 4 characters the same way, so a two-character entry gets
            ' two trailing spaces.
            ys = YearBox.Text & StrDup(4 - YearBox.Text.Length, " ")
        End If
        If NotesBox.Text = "" Then
            nt = ""
        Else
            nt = NotesBox.Text
        End If

        ' The header line is built from the star, league, seven spaces, division, year, a space,
        ' the display name and then the fixed column caption text.
        PrintLine(datFile, "*" & lg & "       " & dv & ys & " " & dp & " AB Hit  2B  3B  HR  BB  SO RBI B DEF SB CS Gam Gam-P Gam-P Gam-P Gam-P")
        ' Each loop starts at 1 to skip the header item that TeamsListView_SelectedIndexChanged
        ' places at index 0 of every roster list.
        For oo = 1 To StartersList.Items.Count - 1
            PrintLine(datFile, StartersList.Items.Item(oo).Text)
        Next
        ' When the starter limit label reads 8, a fixed extra line is written right after the
        ' starters.
        If StarterMaxLabel.Text = "8" Then
            PrintLine(datFile, "09    01")
        End If
        PrintLine(datFile, "*Pitchers                  Inn Hit  2B  3B  HR  BB  SO ERA T   W  L  S Gam  St     AB   H HR  BB  SO")
        For oo = 1 To PitchersList.Items.Count - 1
            PrintLine(datFile, PitchersList.Items.Item(oo).Text)
        Next
        PrintLine(datFile, "*Bench                      AB Hit  2B  3B  HR  BB  SO RBI B DEF SB CS Gam Gam-P Gam-P Gam-P Gam-P")
        For oo = 1 To BenchList.Items.Count - 1
            PrintLine(datFile, BenchList.Items.Item(oo).Text)
        Next
        ' The options line joins any present entries with commas in the order PE, PH, COL. For
        ' example, park effect 105 and colour Red give "*PE=105,COL=Red". Nothing is written when
        ' all three are absent, and an empty or Default colour adds no COL entry.
        If pe <> "" Then
            hasOptions = True
            optionsLine = pe
        End If
        If ph <> "" Then
            hasOptions = True
            If optionsLine <> "" Then
                optionsLine = optionsLine & "," & ph
            Else
                optionsLine = ph
            End If
        End If
        If colorOption = "" Then
            colorOption = "Default"
        End If
        If colorOption <> "Default" Then
            hasOptions = True
            If optionsLine <> "" Then
                optionsLine = optionsLine & "," & colorOption
            Else
                optionsLine = colorOption
            End If
        End If
        If hasOptions = True Then
            PrintLine(datFile, "*" & optionsLine)
        End If
        ' The "###" separator is written only if reserves exist beyond the header row or notes are
        ' present, and the reserve lines and notes follow it.
        If ReserveList.Items.Count > 1 Or nt <> "" Then
            PrintLine(datFile, "###")
        End If
        If ReserveList.Items.Count > 1 Then
            For oo = 1 To ReserveList.Items.Count - 1
                ' Substring(1) drops each reserve item's first character before it is written.
                PrintLine(datFile, ReserveList.Items.Item(oo).Text.Substring(1))
            Next
        End If
        If nt <> "" Then
            PrintLine(datFile, nt)
        End If

        ' Closing the file number obtained from FreeFile flushes the output and frees that number
        ' for reuse.
        FileClose(datFile)
    End Sub

    ''' <summary>
    ''' This handler also fires when the selection is cleared, which the count check ignores.
    ''' Otherwise it returns the whole editor to an empty state for the newly picked team.
    ''' </summary>
    Private Sub TeamsListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamsListView.SelectedIndexChanged
        Dim item As ListViewItem

        If TeamsListView.SelectedItems.Count <= 0 Then
            Exit Sub
        End If

        DATNameBox.Text = ""
        DATDisplayBox.Text = ""
        ParkEffectBox.Text = ""
        NotesBox.Text = ""
        TeamLeagueBox.Text = ""
        TeamDivisionBox.Text = ""
        YearBox.Text = ""
        ' Index 0 of the colour list is the entry selected for a fresh team, and picturePath is
        ' cleared so no old picture path is carried into the next file written.
        ColorComboBox.SelectedIndex = 0
        BallparkPicture.Image = Nothing
        picturePath = ""

        AvailableBattersList.Items.Clear()
        AvailablePitchersList.Items.Clear()

        ' The header rows are added before GetBatters and GetPitchers run, so they stay ahead of
        ' any rows appended afterwards.
        item = New ListViewItem()
        item.Text = "*                           AB Hit  2B  3B  HR  BB  SO RBI B DEF SB CS Gam Gam-P Gam-P Gam-P Gam-P"
        AvailableBattersList.Items.Add(item)
        item = New ListViewItem()
        item.Text = "*Pitchers                  Inn Hit  2B  3B  HR  BB  SO ERA T   W  L  S Gam  St     AB   H HR  BB  SO"
        AvailablePitchersList.Items.Add(item)

        GetBatters()
        GetPitchers()

        StartersList.Items.Clear()
        PitchersList.Items.Clear()
        BenchList.Items.Clear()
        ReserveList.Items.Clear()
        ' Assigning 0 to the Text property is converted to the string "0", which resets the three
        ' counters.
        StarterTotalLabel.Text = 0
        PitcherTotalLabel.Text = 0
        TotalBenchLabel.Text = 0
        MakeBatterStarterButton.Enabled = True
        PlacePitcherButton.Enabled = True
        BenchBatterButton.Enabled = True

        ' Every roster list gets its header back at index 0, because ButtonStart_Click skips index
        ' 0 of each list when writing.
        item = New ListViewItem()
        item.Text = "*                           AB Hit  2B  3B  HR  BB  SO RBI B DEF SB CS Gam Gam-P Gam-P Gam-P Gam-P"
        StartersList.Items.Add(item)
        item = New ListViewItem()
        item.Text = "*Pitchers                  Inn Hit  2B  3B  HR  BB  SO ERA T   W  L  S Gam  St     AB   H HR  BB  SO"
        PitchersList.Items.Add(item)
        item = New ListViewItem()
        item.Text = "*                           AB Hit  2B  3B  HR  BB  SO RBI B DEF SB CS Gam Gam-P Gam-P Gam-P Gam-P"
        BenchList.Items.Add(item)
        item = New ListViewItem()
        item.Text = "*Reserves"
        ReserveList.Items.Add(item)

    End Sub


End Class
