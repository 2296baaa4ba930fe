' Builds the season's web pages from the game rows in ds.Tables(stat): one HTML page per team
' listing that team's games with running records, then index.html with standings grouped by league
' and division. DoIndexPage first collects each distinct team, identified by name plus league,
' into a set of parallel arrays. It then writes the team pages, and that same loop fills in each
' team's season totals, so it must run before the sorting and the standings. Three bubble-sort
' passes order the teams by league, then division, then wins. A games-behind pass follows, and the
' last step writes the index rows with colours taken from the form's standings colour settings.
Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; it reads ds, stat, webDir and the form's colour
    ''' properties, and overwrites the form-level teamGames array and the useBox flag. It writes
    ''' teamCount + 1 files: one per team, then index.html.
    ''' </summary>
    Private Sub DoIndexPage()
        ProgressLabel.Text = "Creating Index Page..."
        ' DoEvents handles pending window messages so the new label text is painted before the
        ' long loops below take over the UI thread.
        Application.DoEvents()
        Dim gpFlip As Boolean
        Dim flip As Boolean
        ' The number from FreeFile is stored here just before index.html is opened, and it is
        ' released by FileClose at the end.
        Dim indexFile As Integer = 0
        Dim gpBack As String
        Dim gpText As String
        Dim gpTitleBack As String
        Dim gpTitleText As String
        Dim gpLineBack As String
        Dim gpLineText As String
        Dim gpAltBack As String
        Dim gpAltText As String
        Dim gpLink As String
        Dim standingsBack As String
        Dim standingsText As String
        Dim standingsLgBack As String
        Dim standingsLgText As String
        Dim standingsLineBack As String
        Dim standingsLineText As String
        Dim standingsAltBack As String
        Dim standingsAltText As String
        Dim standingsLink As String
        Dim standingsVisitedLink As String
        ' streak holds text such as "W 3" or "L 2", and wL holds just the letter; both are rebuilt
        ' from wStreak and lStreak after every game row.
        Dim streak As String
        Dim wL As String
        Dim wStreak As Integer
        Dim lStreak As Integer
        Dim i As Integer
        Dim leader As Integer
        Dim teamFile As Integer
        ' These running totals are Doubles, so the per-game averages on the team page divide as
        ' floating point. They are reset for each team and reflect only the games read so far,
        ' which makes each printed row a to-date figure.
        Dim tWins As Double
        Dim tLosses As Double
        Dim tHomeWins As Double
        Dim tHomeLosses As Double
        Dim tRoadWins As Double
        Dim tRoadLosses As Double
        Dim tHomeRuns As Double
        Dim tHomeOpp As Double
        Dim tRoadRuns As Double
        Dim tRoadOpp As Double
        Dim tRuns As Double
        Dim tOpp As Double
        ' The names ending in "t" are single-slot holding values that the sort passes use to swap
        ' one whole team entry across all parallel arrays.
        Dim teamNamet As String
        Dim winst As Integer
        Dim lossest As Integer
        Dim roadWinst As Integer
        Dim roadLossest As Integer
        Dim homeWinst As Integer
        Dim homeLossest As Integer
        Dim teamLeaguet As String
        Dim teamDivisiont As String
        Dim runsFort As Integer
        Dim runsAgainstt As Integer
        Dim homeRunsFort As Integer
        Dim homeRunsAgainstt As Integer
        Dim roadRunsFort As Integer
        Dim roadRunsAgainstt As Integer
        Dim hitsTotalt As Integer
        Dim errsTotalt As Integer
        Dim lLOBt As Integer
        Dim lDPt As Integer
        ' Each array starts with one element and grows through ReDim Preserve as new teams are
        ' found, so index 0 is filled by the first team.
        Dim teamName(0) As String
        Dim wins(0) As Integer
        Dim losses(0) As Integer
        Dim roadWins(0) As Integer
        Dim roadLosses(0) As Integer
        Dim homeWins(0) As Integer
        Dim homeLosses(0) As Integer
        Dim runsFor(0) As Integer
        Dim runsAgainst(0) As Integer
        Dim homeRunsFor(0) As Integer
        Dim homeRunsAgainst(0) As Integer
        Dim roadRunsFor(0) As Integer
        Dim roadRunsAgainst(0) As Integer
        Dim hitsTotal(0) As Integer
        Dim errsTotal(0) As Integer
        Dim lLOB(0) As Integer
        Dim lDP(0) As Integer
        Dim teamLeague(0) As String
        Dim teamDivision(0) As String
        ' gb holds games-behind text per team and is sized only after the team count is known.
        Dim gb(0) As String
        Dim altGameCell As String = ""
        Dim gameCell As String = ""
        Dim teamCount As Integer = 0
        Dim vexists As Boolean = False
        Dim hexists As Boolean = False
        ' The row count is taken from ds.Tables("Stat_Summary"), while the rows themselves are
        ' read from ds.Tables(stat).
        For rcount As Integer = 0 To ds.Tables("Stat_Summary").Rows.Count - 1
            ProgressLabel.Text = "Gathering Teams..."
            Application.DoEvents()
            '
            ' get team names here
            '
            vexists = False
            ' Both flags are cleared for every row, because each row can introduce up to two new
            ' teams.
            hexists = False
            For vi As Integer = 0 To teamCount - 1
                ' A team matches only when both name and league are equal, so the same name in two
                ' leagues yields two separate entries. The linear scan stops at the first match.
                If ds.Tables(stat).Rows(rcount)("Vnam").ToString = teamName(vi) AndAlso ds.Tables(stat).Rows(rcount)("Vleague").ToString = teamLeague(vi) Then
                    vexists = True
                End If
                If vexists Then Exit For
            Next
            For hi As Integer = 0 To teamCount - 1
                If ds.Tables(stat).Rows(rcount)("Hnam").ToString = teamName(hi) AndAlso ds.Tables(stat).Rows(rcount)("Hleague").ToString = teamLeague(hi) Then
                    hexists = True
                End If
                If hexists Then Exit For
            Next
            ' A visiting team not yet listed gets a new slot at index teamCount, with all counters
            ' set to zero.
            If Not vexists Then
                ' ReDim Preserve to index teamCount gives a length of teamCount + 1 and
                ' keeps existing values. The first entry goes into the single element the arrays
                ' were declared with. All these arrays are parallel: index k refers to the same
                ' team in each one.
                ReDim Preserve teamName(teamCount)
                ReDim Preserve wins(teamCount)
                ReDim Preserve losses(teamCount)
                ReDim Preserve roadWins(teamCount)
                ReDim Preserve roadLosses(teamCount)
                ReDim Preserve homeWins(teamCount)
                ReDim Preserve homeLosses(teamCount)
                ReDim Preserve teamLeague(teamCount)
                ReDim Preserve teamDivision(teamCount)
                ReDim Preserve runsFor(teamCount)
                ReDim Preserve runsAgainst(teamCount)
                ReDim Preserve homeRunsFor(teamCount)
                ReDim Preserve homeRunsAgainst(teamCount)
                ReDim Preserve roadRunsFor(teamCount)
                ReDim Preserve roadRunsAgainst(teamCount)
                ReDim Preserve hitsTotal(teamCount)
                ReDim Preserve errsTotal(teamCount)
                ReDim Preserve lLOB(teamCount)
                ReDim Preserve lDP(teamCount)
                ' The team's division is fixed by the first row that introduces it; later rows
                ' with a different division value do not change it.
                teamName(teamCount) = ds.Tables(stat).Rows(rcount)("Vnam").ToString
                wins(teamCount) = 0
                losses(teamCount) = 0
                homeWins(teamCount) = 0
                homeLosses(teamCount) = 0
                roadWins(teamCount) = 0
                roadLosses(teamCount) = 0
                teamLeague(teamCount) = ds.Tables(stat).Rows(rcount)("Vleague").ToString
                teamDivision(teamCount) = ds.Tables(stat).Rows(rcount)("Vdiv").ToString
                runsFor(teamCount) = 0
                runsAgainst(teamCount) = 0
                homeRunsFor(teamCount) = 0
                homeRunsAgainst(teamCount) = 0
                roadRunsFor(teamCount) = 0
                roadRunsAgainst(teamCount) = 0
                hitsTotal(teamCount) = 0
                errsTotal(teamCount) = 0
                lLOB(teamCount) = 0
                lDP(teamCount) = 0
                ' teamCount counts entries, one per team, and is the loop bound for everything
                ' below.
                teamCount += 1
            End If

            ' A home team not yet listed gets a new slot the same way, using the H-prefixed
            ' columns.
            If Not hexists Then
                ReDim Preserve teamName(teamCount)
                ReDim Preserve wins(teamCount)
                ReDim Preserve losses(teamCount)
                ReDim Preserve roadWins(teamCount)
                ReDim Preserve roadLosses(teamCount)
                ReDim Preserve homeWins(teamCount)
                ReDim Preserve homeLosses(teamCount)
                ReDim Preserve teamLeague(teamCount)
                ReDim Preserve teamDivision(teamCount)
                ReDim Preserve runsFor(teamCount)
                ReDim Preserve runsAgainst(teamCount)
                ReDim Preserve homeRunsFor(teamCount)
                ReDim Preserve homeRunsAgainst(teamCount)
                ReDim Preserve roadRunsFor(teamCount)
                ReDim Preserve roadRunsAgainst(teamCount)
                ReDim Preserve hitsTotal(teamCount)
                ReDim Preserve errsTotal(teamCount)
                ReDim Preserve lLOB(teamCount)
                ReDim Preserve lDP(teamCount)
                ' hexists was computed before the visitor's slot was added, so the home lookup
                ' here does not see that new visitor.
                teamName(teamCount) = ds.Tables(stat).Rows(rcount)("Hnam").ToString
                wins(teamCount) = 0
                losses(teamCount) = 0
                homeWins(teamCount) = 0
                homeLosses(teamCount) = 0
                roadWins(teamCount) = 0
                roadLosses(teamCount) = 0
                teamLeague(teamCount) = ds.Tables(stat).Rows(rcount)("Hleague").ToString
                teamDivision(teamCount) = ds.Tables(stat).Rows(rcount)("Hdiv").ToString
                runsFor(teamCount) = 0
                runsAgainst(teamCount) = 0
                homeRunsFor(teamCount) = 0
                homeRunsAgainst(teamCount) = 0
                roadRunsFor(teamCount) = 0
                roadRunsAgainst(teamCount) = 0
                hitsTotal(teamCount) = 0
                errsTotal(teamCount) = 0
                lLOB(teamCount) = 0
                lDP(teamCount) = 0
                teamCount += 1
            End If
        Next rcount

        ' ReDim without Preserve gives teamCount + 1 empty strings, enough for indices 0 to
        ' teamCount - 1 used below.
        ReDim gb(teamCount)
        teamFile = 0
        tWins = 0
        tLosses = 0
        tRoadWins = 0
        tRoadLosses = 0
        tHomeWins = 0
        tHomeLosses = 0
        tRuns = 0
        tOpp = 0
        tHomeRuns = 0
        tHomeOpp = 0
        tRoadRuns = 0
        tRoadOpp = 0
        wStreak = 0
        lStreak = 0
        streak = ""
        wL = ""
        ' gpFlip drives the alternating row colours on the team pages, and flip does the same on
        ' the index page.
        gpFlip = False
        ' The colour strings are read once and reused for every team page; each one is written
        ' right after "#" in a colour attribute.
        gpBack = GetColorAsText(GameReportPageBackColor)
        gpText = GetColorAsText(GameReportPageTextColor)
        gpTitleBack = GetColorAsText(GameReportTitleBackColor)
        gpTitleText = GetColorAsText(GameReportTitleTextColor)
        gpLineBack = GetColorAsText(GameReportDataLineBackColor)
        gpLineText = GetColorAsText(GameReportDataLineTextColor)
        gpAltBack = GetColorAsText(GameReportAltDataLineBackColor)
        gpAltText = GetColorAsText(GameReportAltDataLineTextColor)
        gpLink = GetColorAsText(GameReportLinkColor)
        ' With useBox set to False here, the game-number cells below take the branch that prints
        ' plain numbers without a link.
        useBox = False
        ' This loop writes the team pages and also adds up the per-team totals that the sort and
        ' the standings use later. Before this loop runs, those arrays hold only zeros.
        For team As Integer = 0 To teamCount - 1
            ProgressLabel.Text = "Creating Team Page For " & teamName(team) & "..."
            Application.DoEvents()
            ' FreeFile returns a file number that is not currently in use. It is taken again for
            ' each team, because the previous file is closed at the end of each iteration.
            teamFile = FreeFile()
            ' Every running total and the streak state are cleared for each team, so nothing
            ' carries over from the previous page.
            tWins = 0
            tLosses = 0
            tHomeWins = 0
            tHomeLosses = 0
            tRoadWins = 0
            tRoadLosses = 0
            tRuns = 0
            tOpp = 0
            tHomeRuns = 0
            tHomeOpp = 0
            tRoadRuns = 0
            tRoadOpp = 0
            wStreak = 0
            lStreak = 0
            streak = ""
            wL = ""
            gpFlip = False
            ' OpenMode.Output creates the file or replaces an existing one. The file name is the
            ' team name followed by ".html", which is the same target the game rows and the index
            ' use in their links.
            FileOpen(teamFile, webDir & teamName(team) & ".html", OpenMode.Output, OpenAccess.Write)
            PrintLine(teamFile, "<HTML>")
            ' The team name goes into the HTML as it is, with no escaping of characters.
            PrintLine(teamFile, "<HEAD><TITLE>" & teamName(team) & " Season Recap</TITLE></HEAD>")
            PrintLine(teamFile, "<BODY BGCOLOR=""#" & gpBack & """ LINK=""#" & gpLink & """ VLINK=""#" & gpLink & """ TEXT=""#" & gpText & """>")
            PrintLine(teamFile, "<FONT FACE=""Tahoma"">")
            PrintLine(teamFile, "<B>Game Report For " & teamName(team) & "</B><BR><BR>")
            PrintLine(teamFile, "<B>Other Reports...</B><BR>")
            ' These links point to the batting, pitching and fielding pages named after the team;
            ' this method does not write them.
            PrintLine(teamFile, "<A HREF=""" & teamName(team) & "-Batting.html"">View Batting Report</A><BR>")
            PrintLine(teamFile, "<A HREF=""" & teamName(team) & "-Pitching.html"">View Pitching Report</A><BR>")
            PrintLine(teamFile, "<A HREF=""" & teamName(team) & "-Fielding.html"">View Fielding Report</A><BR><BR>")
            PrintLine(teamFile, "<TABLE WIDTH=200% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
            ' The first header row spans 6 + 3 + 3 + 3 = 15 columns. This matches the 15 cells in
            ' the second header row and in each game row: six cells of game details, then three
            ' groups of overall, home and road figures.
            PrintLine(teamFile, "<TR BGCOLOR=""#" & gpTitleBack & """><TD COLSPAN=6><B><FONT COLOR=""#" & gpTitleText & """>&nbsp</FONT></B></TD>" & _
            "<TD ALIGN=CENTER COLSPAN=3><B><FONT COLOR=""#" & gpTitleText & """>Records</FONT></B></TD>" & _
            "<TD ALIGN=CENTER COLSPAN=3><B><FONT COLOR=""#" & gpTitleText & """>Run Difference</FONT></B></TD>" & _
            "<TD ALIGN=CENTER COLSPAN=3><B><FONT COLOR=""#" & gpTitleText & """>Ave Scores</FONT></B></TD></TR>")
            PrintLine(teamFile, "<TR BGCOLOR=""#" & gpTitleBack & """><TD><B><FONT COLOR=""#" & gpTitleText & """>Game #</FONT></B></TD>" & _
            "<TD><B><FONT COLOR=""#" & gpTitleText & """>Home</FONT></B></TD>" & _
            "<TD><B><FONT COLOR=""#" & gpTitleText & """>Away</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Score</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>W/L</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Streak</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Overall</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Home</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Road</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Overall</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Home</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Road</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Overall</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Home</FONT></B></TD>" & _
            "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & gpTitleText & """>Road</FONT></B></TD></TR>")
            ' Rows are read in table order, so the game number shown is the row position plus one,
            ' and the streak and running totals follow that order.
            For rowNum As Integer = 0 To ds.Tables(stat).Rows.Count - 1
                ' Visiting side: the team counts as the visitor when both name and league match
                ' the V columns.
                If ds.Tables(stat).Rows(rowNum)("Vnam").ToString = teamName(team) AndAlso ds.Tables(stat).Rows(rowNum)("Vleague").ToString = teamLeague(team) Then
                    ' Only a strictly higher score counts as a win. A tied score takes the Else
                    ' branch, so a tie is recorded as a loss.
                    If CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString) > CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString) Then
                        wins(team) += 1
                        roadWins(team) += 1
                        ' The index divides the road runs by road games to get the road scoring
                        ' averages.
                        roadRunsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        roadRunsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tWins += 1
                        tRoadWins += 1
                        tRoadRuns += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tRoadOpp += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        wStreak += 1
                        lStreak = 0
                    Else
                        ' A road loss raises lStreak and sets wStreak to 0, so exactly one of the
                        ' two counters is non-zero once the team has played a game.
                        losses(team) += 1
                        roadLosses(team) += 1
                        roadRunsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        roadRunsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tLosses += 1
                        tRoadLosses += 1
                        tRoadRuns += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tRoadOpp += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        lStreak += 1
                        wStreak = 0
                    End If
                    ' Runs, hits, errors, LOB and DPs are added from the visitor's columns whether
                    ' the game was won or lost, and they feed the season totals on the index page.
                    runsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                    runsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                    ' Hits, errors, LOB and DP are read only from the team's own side of the row,
                    ' never from the opponent's.
                    hitsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vhits").ToString)
                    errsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Verrs").ToString)
                    lLOB(team) += CInt(ds.Tables(stat).Rows(rowNum)("VLOB").ToString)
                    lDP(team) += CInt(ds.Tables(stat).Rows(rowNum)("VDPs").ToString)
                    tRuns += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                    tOpp += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                End If
                ' Home side: the same accumulation as above, using the H columns with the roles of
                ' Hrun and Vruns reversed.
                If ds.Tables(stat).Rows(rowNum)("Hnam").ToString = teamName(team) AndAlso ds.Tables(stat).Rows(rowNum)("Hleague").ToString = teamLeague(team) Then
                    ' As on the road, a tie (Hrun equal to Vruns) falls to the Else branch and
                    ' counts as a home loss.
                    If CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString) > CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString) Then
                        wins(team) += 1
                        homeWins(team) += 1
                        homeRunsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        homeRunsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tWins += 1
                        tHomeWins += 1
                        tHomeRuns += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tHomeOpp += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        wStreak += 1
                        lStreak = 0
                    Else
                        losses(team) += 1
                        homeLosses(team) += 1
                        homeRunsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        homeRunsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tLosses += 1
                        tHomeLosses += 1
                        tHomeRuns += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tHomeOpp += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        lStreak += 1
                        wStreak = 0
                    End If
                    ' For a home game, runs against come from Vruns and runs for from Hrun, the
                    ' mirror of the visiting case.
                    runsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                    runsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                    hitsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hhit").ToString)
                    errsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Herr").ToString)
                    lLOB(team) += CInt(ds.Tables(stat).Rows(rowNum)("HLOB").ToString)
                    lDP(team) += CInt(ds.Tables(stat).Rows(rowNum)("HDPs").ToString)
                    tRuns += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                    tOpp += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                End If
                ' The streak text is rebuilt after every row, including rows that do not involve
                ' this team, but it changes only when this team played. Example: W, W, L leaves
                ' wStreak 0 and lStreak 1, giving "L 1" and "L".
                If wStreak > 0 Then
                    streak = "W " & wStreak
                    wL = "W"
                Else
                    streak = "L " & lStreak
                    wL = "L"
                End If
                ' A row is printed when the team's name appears on either side and its league
                ' appears on either side. This test is looser than the two accumulation tests
                ' above, which require name and league on the same side.
                If (ds.Tables(stat).Rows(rowNum)("Vnam").ToString = teamName(team) Or ds.Tables(stat).Rows(rowNum)("Hnam").ToString = teamName(team)) AndAlso (ds.Tables(stat).Rows(rowNum)("Vleague").ToString = teamLeague(team) Or ds.Tables(stat).Rows(rowNum)("Hleague").ToString = teamLeague(team)) Then
                    ' Both cell forms are built on every printed row so that either colour branch
                    ' below can use them. The box form links to "Game N.box", where N is the row
                    ' position plus one.
                    If useBox Then
                        altGameCell = "<TD><FONT COLOR=""#" & gpAltText & """><A HREF=""Game " & (rowNum + 1) & ".box"">" & (rowNum + 1) & "</A></FONT></TD>"
                        gameCell = "<TD><FONT COLOR=""#" & gpLineText & """><A HREF=""Game " & (rowNum + 1) & ".box"">" & (rowNum + 1) & "</A></FONT></TD>"
                    Else
                        altGameCell = "<TD><FONT COLOR=""#" & gpAltText & """>" & (rowNum + 1) & "</FONT></TD>"
                        gameCell = "<TD><FONT COLOR=""#" & gpLineText & """>" & (rowNum + 1) & "</FONT></TD>"
                    End If
                    ' gpFlip is toggled before it is tested, so the first game row of each team
                    ' page gets the alternate colours, and rows alternate from there.
                    gpFlip = Not gpFlip
                    If gpFlip Then
                        ' Columns: game number, home team and away team (each linking to its own
                        ' page), score as home-away, result, streak, to-date records, run
                        ' differentials, and average scores for and against. Example: after 2
                        ' games with 9 runs for and 5 against, the overall average shows "4.500 -
                        ' 2.500".
                        PrintLine(teamFile, "<TR BGCOLOR=""#" & gpAltBack & """>" & altGameCell & _
                        "<TD><FONT COLOR=""#" & gpAltText & """><A HREF=""" & ds.Tables(stat).Rows(rowNum)("Hnam").ToString & ".html"">" & ds.Tables(stat).Rows(rowNum)("Hnam").ToString & "</A></FONT></TD>" & _
                        "<TD><FONT COLOR=""#" & gpAltText & """><A HREF=""" & ds.Tables(stat).Rows(rowNum)("Vnam").ToString & ".html"">" & ds.Tables(stat).Rows(rowNum)("Vnam").ToString & "</A></FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & ds.Tables(stat).Rows(rowNum)("Hrun").ToString & "-" & ds.Tables(stat).Rows(rowNum)("Vruns").ToString & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & wL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & streak & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>(" & tWins & "-" & tLosses & ")</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>(" & tHomeWins & "-" & tHomeLosses & ")</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>(" & tRoadWins & "-" & tRoadLosses & ")</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & (tRuns - tOpp) & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & (tHomeRuns - tHomeOpp) & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & (tRoadRuns - tRoadOpp) & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & Format(tRuns / (tWins + tLosses), "##.000") & " - " & Format(tOpp / (tWins + tLosses), "##.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & Format(tHomeRuns / (tHomeWins + tHomeLosses), "##.000") & " - " & Format(tHomeOpp / (tHomeWins + tHomeLosses), "##.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpAltText & """>" & Format(tRoadRuns / (tRoadWins + tRoadLosses), "##.000") & " - " & Format(tRoadOpp / (tRoadWins + tRoadLosses), "##.000") & "</FONT></TD></TR>")
                    Else
                        ' This is the same 15-cell row as the branch above, using the normal
                        ' data-line colours in place of the alternate ones.
                        PrintLine(teamFile, "<TR BGCOLOR=""#" & gpLineBack & """>" & gameCell & _
                        "<TD><FONT COLOR=""#" & gpLineText & """><A HREF=""" & ds.Tables(stat).Rows(rowNum)("Hnam").ToString & ".html"">" & ds.Tables(stat).Rows(rowNum)("Hnam").ToString & "</A></FONT></TD>" & _
                        "<TD><FONT COLOR=""#" & gpLineText & """><A HREF=""" & ds.Tables(stat).Rows(rowNum)("Vnam").ToString & ".html"">" & ds.Tables(stat).Rows(rowNum)("Vnam").ToString & "</A></FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & ds.Tables(stat).Rows(rowNum)("Hrun").ToString & "-" & ds.Tables(stat).Rows(rowNum)("Vruns").ToString & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & wL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & streak & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>(" & tWins & "-" & tLosses & ")</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>(" & tHomeWins & "-" & tHomeLosses & ")</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>(" & tRoadWins & "-" & tRoadLosses & ")</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & (tRuns - tOpp) & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & (tHomeRuns - tHomeOpp) & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & (tRoadRuns - tRoadOpp) & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & Format(tRuns / (tWins + tLosses), "##.000") & " - " & Format(tOpp / (tWins + tLosses), "##.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & Format(tHomeRuns / (tHomeWins + tHomeLosses), "##.000") & " - " & Format(tHomeOpp / (tHomeWins + tHomeLosses), "##.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & gpLineText & """>" & Format(tRoadRuns / (tRoadWins + tRoadLosses), "##.000") & " - " & Format(tRoadOpp / (tRoadWins + tRoadLosses), "##.000") & "</FONT></TD></TR>")
                    End If
                End If
            Next
            ' The closing tags are written in reverse order of the opening tags: TABLE, FONT,
            ' BODY, HTML.
            PrintLine(teamFile, "</TABLE>")
            PrintLine(teamFile, "</FONT>")
            PrintLine(teamFile, "</BODY>")
            PrintLine(teamFile, "</HTML>")
            ' Closing the file here frees its file number before FreeFile is called for the next
            ' team.
            FileClose(teamFile)
        Next
        '
        ' now bubblesort by league, division and wins
        '
        i = 0
        ' Sort pass one swaps whenever the left league value is less than the right, so leagues
        ' end in descending string order. Each swap resets i to 0, and the loop ends only when a
        ' full scan from 0 to teamCount-2 finds nothing to swap. At least two entries are
        ' required, since the first comparison reads index 1.
        Do
            ' String "<" follows the Option Compare setting in effect, so the league order depends
            ' on that setting. Under Binary comparison, "National" comes before "American" after
            ' this pass.
            If teamLeague(i) < teamLeague(i + 1) Then
                ' The swap saves entry i + 1 in the holding values, copies entry i into i + 1,
                ' then writes the held values back into i. Every parallel array must be swapped
                ' together, or a team's numbers would end up under another team's name.
                teamNamet = teamName(i + 1)
                winst = wins(i + 1)
                lossest = losses(i + 1)
                roadWinst = roadWins(i + 1)
                roadLossest = roadLosses(i + 1)
                homeWinst = homeWins(i + 1)
                homeLossest = homeLosses(i + 1)
                teamLeaguet = teamLeague(i + 1)
                teamDivisiont = teamDivision(i + 1)
                runsFort = runsFor(i + 1)
                runsAgainstt = runsAgainst(i + 1)
                homeRunsFort = homeRunsFor(i + 1)
                homeRunsAgainstt = homeRunsAgainst(i + 1)
                roadRunsFort = roadRunsFor(i + 1)
                roadRunsAgainstt = roadRunsAgainst(i + 1)
                hitsTotalt = hitsTotal(i + 1)
                errsTotalt = errsTotal(i + 1)
                lLOBt = lLOB(i + 1)
                lDPt = lDP(i + 1)
                teamName(i + 1) = teamName(i)
                wins(i + 1) = wins(i)
                losses(i + 1) = losses(i)
                roadWins(i + 1) = roadWins(i)
                roadLosses(i + 1) = roadLosses(i)
                homeWins(i + 1) = homeWins(i)
                homeLosses(i + 1) = homeLosses(i)
                teamLeague(i + 1) = teamLeague(i)
                teamDivision(i + 1) = teamDivision(i)
                runsFor(i + 1) = runsFor(i)
                runsAgainst(i + 1) = runsAgainst(i)
                homeRunsFor(i + 1) = homeRunsFor(i)
                homeRunsAgainst(i + 1) = homeRunsAgainst(i)
                roadRunsFor(i + 1) = roadRunsFor(i)
                roadRunsAgainst(i + 1) = roadRunsAgainst(i)
                hitsTotal(i + 1) = hitsTotal(i)
                errsTotal(i + 1) = errsTotal(i)
                lLOB(i + 1) = lLOB(i)
                lDP(i + 1) = lDP(i)
                teamName(i) = teamNamet
                wins(i) = winst
                losses(i) = lossest
                roadWins(i) = roadWinst
                roadLosses(i) = roadLossest
                homeWins(i) = homeWinst
                homeLosses(i) = homeLossest
                teamLeague(i) = teamLeaguet
                teamDivision(i) = teamDivisiont
                runsFor(i) = runsFort
                runsAgainst(i) = runsAgainstt
                homeRunsFor(i) = homeRunsFort
                homeRunsAgainst(i) = homeRunsAgainstt
                roadRunsFor(i) = roadRunsFort
                roadRunsAgainst(i) = roadRunsAgainstt
                hitsTotal(i) = hitsTotalt
                errsTotal(i) = errsTotalt
                lLOB(i) = lLOBt
                lDP(i) = lDPt
                ' Going back to 0 after each swap restarts the scan from the beginning. Sorted
                ' order is therefore confirmed only by one complete pass with no swaps.
                i = 0
            Else
                ' Without a swap, the scan moves right; reaching teamCount - 1 ends the loop.
                i = i + 1
            End If
        Loop Until i = teamCount - 1

        ' The second pass sorts by division and swaps only neighbours in the same league, so the
        ' league order from the first pass is kept. It has the same restart rule and the same
        ' two-entry minimum.
        i = 0
        Do
            If teamLeague(i) = teamLeague(i + 1) Then
                ' Within a league, divisions end up in descending string order, which is the same
                ' direction the leagues use.
                If teamDivision(i) < teamDivision(i + 1) Then
                    teamNamet = teamName(i + 1)
                    winst = wins(i + 1)
                    lossest = losses(i + 1)
                    roadWinst = roadWins(i + 1)
                    roadLossest = roadLosses(i + 1)
                    homeWinst = homeWins(i + 1)
                    homeLossest = homeLosses(i + 1)
                    teamLeaguet = teamLeague(i + 1)
                    teamDivisiont = teamDivision(i + 1)
                    runsFort = runsFor(i + 1)
                    runsAgainstt = runsAgainst(i + 1)
                    homeRunsFort = homeRunsFor(i + 1)
                    homeRunsAgainstt = homeRunsAgainst(i + 1)
                    roadRunsFort = roadRunsFor(i + 1)
                    roadRunsAgainstt = roadRunsAgainst(i + 1)
                    hitsTotalt = hitsTotal(i + 1)
                    errsTotalt = errsTotal(i + 1)
                    lLOBt = lLOB(i + 1)
                    lDPt = lDP(i + 1)
                    teamName(i + 1) = teamName(i)
                    wins(i + 1) = wins(i)
                    losses(i + 1) = losses(i)
                    roadWins(i + 1) = roadWins(i)
                    roadLosses(i + 1) = roadLosses(i)
                    homeWins(i + 1) = homeWins(i)
                    homeLosses(i + 1) = homeLosses(i)
                    teamLeague(i + 1) = teamLeague(i)
                    teamDivision(i + 1) = teamDivision(i)
                    runsFor(i + 1) = runsFor(i)
                    runsAgainst(i + 1) = runsAgainst(i)
                    homeRunsFor(i + 1) = homeRunsFor(i)
                    homeRunsAgainst(i + 1) = homeRunsAgainst(i)
                    roadRunsFor(i + 1) = roadRunsFor(i)
                    roadRunsAgainst(i + 1) = roadRunsAgainst(i)
                    hitsTotal(i + 1) = hitsTotal(i)
                    errsTotal(i + 1) = errsTotal(i)
                    lLOB(i + 1) = lLOB(i)
                    lDP(i + 1) = lDP(i)
                    teamName(i) = teamNamet
                    wins(i) = winst
                    losses(i) = lossest
                    roadWins(i) = roadWinst
                    roadLosses(i) = roadLossest
                    homeWins(i) = homeWinst
                    homeLosses(i) = homeLossest
                    teamLeague(i) = teamLeaguet
                    teamDivision(i) = teamDivisiont
                    runsFor(i) = runsFort
                    runsAgainst(i) = runsAgainstt
                    homeRunsFor(i) = homeRunsFort
                    homeRunsAgainst(i) = homeRunsAgainstt
                    roadRunsFor(i) = roadRunsFort
                    roadRunsAgainst(i) = roadRunsAgainstt
                    hitsTotal(i) = hitsTotalt
                    errsTotal(i) = errsTotalt
                    lLOB(i) = lLOBt
                    lDP(i) = lDPt
                    ' Restarting from 0 also rechecks earlier pairs that this swap may have put
                    ' out of order.
                    i = 0
                Else
                    i = i + 1
                End If
            Else
                i = i + 1
            End If
        Loop Until i = teamCount - 1

        ' The third pass orders by wins only inside a league and division group, with the highest
        ' wins first. Teams with equal wins are never swapped, so they keep the order left by the
        ' earlier passes; losses are not used to break ties.
        i = 0
        Do
            If teamLeague(i) = teamLeague(i + 1) Then
                If teamDivision(i) = teamDivision(i + 1) Then
                    ' Only wins are compared, not winning percentage, so a team with more games
                    ' played can rank above one with a better record.
                    If wins(i) < wins(i + 1) Then
                        teamNamet = teamName(i + 1)
                        winst = wins(i + 1)
                        lossest = losses(i + 1)
                        roadWinst = roadWins(i + 1)
                        roadLossest = roadLosses(i + 1)
                        homeWinst = homeWins(i + 1)
                        homeLossest = homeLosses(i + 1)
                        teamLeaguet = teamLeague(i + 1)
                        teamDivisiont = teamDivision(i + 1)
                        runsFort = runsFor(i + 1)
                        runsAgainstt = runsAgainst(i + 1)
                        homeRunsFort = homeRunsFor(i + 1)
                        homeRunsAgainstt = homeRunsAgainst(i + 1)
                        roadRunsFort = roadRunsFor(i + 1)
                        roadRunsAgainstt = roadRunsAgainst(i + 1)
                        hitsTotalt = hitsTotal(i + 1)
                        errsTotalt = errsTotal(i + 1)
                        lLOBt = lLOB(i + 1)
                        lDPt = lDP(i + 1)
                        teamName(i + 1) = teamName(i)
                        wins(i + 1) = wins(i)
                        losses(i + 1) = losses(i)
                        roadWins(i + 1) = roadWins(i)
                        roadLosses(i + 1) = roadLosses(i)
                        homeWins(i + 1) = homeWins(i)
                        homeLosses(i + 1) = homeLosses(i)
                        teamLeague(i + 1) = teamLeague(i)
                        teamDivision(i + 1) = teamDivision(i)
                        runsFor(i + 1) = runsFor(i)
                        runsAgainst(i + 1) = runsAgainst(i)
                        homeRunsFor(i + 1) = homeRunsFor(i)
                        homeRunsAgainst(i + 1) = homeRunsAgainst(i)
                        roadRunsFor(i + 1) = roadRunsFor(i)
                        roadRunsAgainst(i + 1) = roadRunsAgainst(i)
                        hitsTotal(i + 1) = hitsTotal(i)
                        errsTotal(i + 1) = errsTotal(i)
                        lLOB(i + 1) = lLOB(i)
                        lDP(i + 1) = lDP(i)
                        teamName(i) = teamNamet
                        wins(i) = winst
                        losses(i) = lossest
                        roadWins(i) = roadWinst
                        roadLosses(i) = roadLossest
                        homeWins(i) = homeWinst
                        homeLosses(i) = homeLossest
                        teamLeague(i) = teamLeaguet
                        teamDivision(i) = teamDivisiont
                        runsFor(i) = runsFort
                        runsAgainst(i) = runsAgainstt
                        homeRunsFor(i) = homeRunsFort
                        homeRunsAgainst(i) = homeRunsAgainstt
                        roadRunsFor(i) = roadRunsFort
                        roadRunsAgainst(i) = roadRunsAgainstt
                        hitsTotal(i) = hitsTotalt
                        errsTotal(i) = errsTotalt
                        lLOB(i) = lLOBt
                        lDP(i) = lDPt
                        ' A win swap can move a team past another team with the same win count, so
                        ' the scan restarts to recheck every pair.
                        i = 0
                    Else
                        i = i + 1
                    End If
                Else
                    i = i + 1
                End If
            Else
                i = i + 1
            End If
        Loop Until i = teamCount - 1
        ' Starting at 1 leaves index 0 as the first leader. Like the sorts, this loop reads index
        ' 1 before its end test, so it needs at least two teams.
        i = 1
        ' Every entry starts as "--", and group leaders keep that text because the loop below
        ' never writes gb for a leader.
        For gi As Integer = 0 To teamCount - 1
            gb(gi) = "--"
        Next
        ' leader always holds the index of the first team in the current league and division
        ' group, which after the win sort is the team with the most wins there.
        leader = 0
        Do
            ' A team in the same group as the current leader gets a games-behind value. The first
            ' team of a new group becomes the leader and keeps "--".
            If teamLeague(leader) = teamLeague(i) Then
                If teamDivision(leader) = teamDivision(i) Then
                    ' Games behind is measured against the group leader, which the win sort
                    ' placed first: half the win gap plus half the loss gap. Example: leader 60-40
                    ' and this team 55-44 give ((60-55)+(44-40))/2 = 4.5, printed "4.5". "/" on
                    ' Integers yields a Double, so half games are kept.
                    gb(i) = Format((wins(leader) - wins(i) + (losses(i) - losses(leader))) / 2, "###.0")
                Else
                    ' The division changed within the same league, so team i starts a new group.
                    leader = i
                End If
            Else
                ' The league changed, which always starts a new group.
                leader = i
            End If
            i = i + 1
        Loop Until i = teamCount
        ' flip is not reset between divisions, so the alternating colours run continuously down
        ' the whole standings table.
        flip = False
        ProgressLabel.Text = "Creating Standings Index Page..."
        Application.DoEvents()
        indexFile = FreeFile()
        standingsBack = GetColorAsText(StandingsPageBackColor)
        standingsLink = GetColorAsText(StandingsLinkColor)
        ' Visited links use the same colour as unvisited ones because the same text is written to
        ' both LINK and VLINK.
        standingsVisitedLink = standingsLink
        standingsText = GetColorAsText(StandingsPageTextColor)
        standingsLgBack = GetColorAsText(StandingsLgDivBackColor)
        standingsLgText = GetColorAsText(StandingsLgDivTextColor)
        standingsLineBack = GetColorAsText(StandingsDataLineBackColor)
        standingsLineText = GetColorAsText(StandingsDataLineTextColor)
        standingsAltBack = GetColorAsText(StandingsAltDataLineBackColor)
        standingsAltText = GetColorAsText(StandingsAltDataLineTextColor)
        ' OpenMode.Output replaces any existing index.html in webDir.
        FileOpen(indexFile, webDir & "index.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(indexFile, "<HTML>")
        PrintLine(indexFile, "<HEAD><TITLE>Season Recap</TITLE></HEAD>")
        PrintLine(indexFile, "<BODY BGCOLOR=""#" & standingsBack & """ LINK=""#" & standingsLink & """ VLINK=""#" & standingsVisitedLink & """ TEXT=""#" & standingsText & """>")
        PrintLine(indexFile, "<FONT FACE=""Tahoma"">")
        PrintLine(indexFile, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
        ' teamGames is a form-level array that is resized here without Preserve. Column 0 holds
        ' the team name and column 1 the games played (wins plus losses), in the final sorted
        ' order.
        ReDim teamGames(teamCount - 1, 1)
        For thisTeam As Integer = 0 To teamCount - 1
            teamGames(thisTeam, 0) = teamName(thisTeam)
            teamGames(thisTeam, 1) = wins(thisTeam) + losses(thisTeam)
        Next
        ' Rows are written in sorted order, so a league or division heading is needed exactly
        ' where the value differs from the previous row.
        For h As Integer = 0 To teamCount - 1
            ' flip is toggled first, so the very first standings row uses the alternate colours.
            flip = Not flip
            ' The first team always opens a league heading, a division heading and both column
            ' header lines.
            If h = 0 Then
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsLgBack & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & standingsLgText & """>" & teamLeague(h) & " League</FONT></B></TD></TR>")
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsLgBack & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & standingsLgText & """>" & teamDivision(h) & " Division</FONT></B></TD></TR>")
                PrintLine(indexFile, DoStandingsHeaderLine1)
                PrintLine(indexFile, DoStandingsHeaderLine2)
            ElseIf teamLeague(h) <> teamLeague(h - 1) Then
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsLgBack & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & standingsLgText & """>" & teamLeague(h) & " League</FONT></B></TD></TR>")
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsLgBack & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & standingsLgText & """>" & teamDivision(h) & " Division</FONT></B></TD></TR>")
                PrintLine(indexFile, DoStandingsHeaderLine1)
                PrintLine(indexFile, DoStandingsHeaderLine2)
            ElseIf teamDivision(h) <> teamDivision(h - 1) Then
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsLgBack & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & standingsLgText & """>" & teamDivision(h) & " Division</FONT></B></TD></TR>")
                PrintLine(indexFile, DoStandingsHeaderLine1)
                PrintLine(indexFile, DoStandingsHeaderLine2)
            End If
            ' Each row has 20 cells, which matches COLSPAN=20 in the headings: name, W, L,
            ' percentage, GB, home and road records, home runs for and against and average, road
            ' runs for and against and average, season runs for and against, hits, errors, LOB, DP
            ' and overall average.
            If flip Then
                ' "#.000" drops the leading zero, so 60 wins in 100 games prints ".600". "#0.00"
                ' keeps one digit before the point, so 450 runs over 100 games prints "4.50".
                ' Integer "/" yields a Double before formatting.
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsAltBack & """><TD><FONT COLOR=""#" & standingsAltText & """><A HREF=""" & teamName(h) & ".html"">" & teamName(h) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & wins(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & losses(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & Format((wins(h) / (wins(h) + losses(h))), "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & gb(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>(" & homeWins(h) & "-" & homeLosses(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>(" & roadWins(h) & "-" & roadLosses(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & homeRunsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & homeRunsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & Format((homeRunsFor(h) / (homeWins(h) + homeLosses(h))), "#0.00") & "-" & Format((homeRunsAgainst(h) / (homeWins(h) + homeLosses(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & roadRunsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & roadRunsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & Format((roadRunsFor(h) / (roadWins(h) + roadLosses(h))), "#0.00") & "-" & Format((roadRunsAgainst(h) / (roadWins(h) + roadLosses(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & runsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & runsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & hitsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & errsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & lLOB(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & lDP(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsAltText & """>" & Format((runsFor(h) / (wins(h) + losses(h))), "#0.00") & "-" & Format((runsAgainst(h) / (wins(h) + losses(h))), "#0.00") & "</FONT></TD></TR>")
            Else
                ' This is the same 20-cell row as the branch above, using the normal data-line
                ' colours.
                PrintLine(indexFile, "<TR BGCOLOR=""#" & standingsLineBack & """><TD><FONT COLOR=""#" & standingsLineText & """><A HREF=""" & teamName(h) & ".html"">" & teamName(h) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & wins(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & losses(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & Format((wins(h) / (wins(h) + losses(h))), "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & gb(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>(" & homeWins(h) & "-" & homeLosses(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>(" & roadWins(h) & "-" & roadLosses(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & homeRunsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & homeRunsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & Format((homeRunsFor(h) / (homeWins(h) + homeLosses(h))), "#0.00") & "-" & Format((homeRunsAgainst(h) / (homeWins(h) + homeLosses(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & roadRunsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & roadRunsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & Format((roadRunsFor(h) / (roadWins(h) + roadLosses(h))), "#0.00") & "-" & Format((roadRunsAgainst(h) / (roadWins(h) + roadLosses(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & runsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & runsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & hitsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & errsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & lLOB(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & lDP(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & standingsLineText & """>" & Format((runsFor(h) / (wins(h) + losses(h))), "#0.00") & "-" & Format((runsAgainst(h) / (wins(h) + losses(h))), "#0.00") & "</FONT></TD></TR>")
            End If
        Next
        ' The links below point to the leader and team report pages by fixed file names; this
        ' method does not write those pages.
        PrintLine(indexFile, "</TABLE><BR><BR>")
        PrintLine(indexFile, "<A HREF=""BattingLeaders.html"">Batting Leaders</A><BR>")
        PrintLine(indexFile, "<A HREF=""PitchingLeaders.html"">Pitching Leaders</A><BR>")
        PrintLine(indexFile, "<A HREF=""LeagueBattingLeaders.html"">League Batting Leaders</A><BR>")
        PrintLine(indexFile, "<A HREF=""LeaguePitchingLeaders.html"">League Pitching Leaders</A><BR>")
        PrintLine(indexFile, "<A HREF=""TeamBattingReport.html"">Team Batting Report</A><BR>")
        PrintLine(indexFile, "<A HREF=""TeamPitchingReport.html"">Team Pitching Report</A><BR>")
        PrintLine(indexFile, "</FONT>")
        PrintLine(indexFile, "</BODY>")
        PrintLine(indexFile, "</HTML>")
        ' Closing the file flushes the index page to disk and frees its file number.
        FileClose(indexFile)
    End Sub

End Class
