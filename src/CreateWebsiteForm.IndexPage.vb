Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one game-by-game page per team, then index.html with the standings. Team data lives
    ''' in parallel arrays indexed by entry. The arrays are sorted after the team pages are written,
    ''' so team-page order and index order differ.
    ''' </summary>
    Private Sub DoIndexPage()
        ProgressLabel.Text = "Creating Index Page..."
        ' DoEvents lets the progress label repaint during this long synchronous run. It also
        ' processes any pending user input.
        Application.DoEvents()
        Dim gpFlip As Boolean
        Dim flip As Boolean
        Dim t As Integer = 0
        Dim gpBack As String
        Dim gpText As String
        Dim gpTitleBack As String
        Dim gpTitleText As String
        Dim gpLgBack As String
        Dim gpLgText As String
        Dim gpLineBack As String
        Dim gpLineText As String
        Dim gpAltBack As String
        Dim gpAltText As String
        Dim gpLink As String
        Dim tnam1 As String
        Dim tnam2 As String
        Dim tnam3 As String
        Dim tnam4 As String
        Dim rnam1 As String
        Dim rnam2 As String
        Dim rnam3 As String
        Dim rnam4 As String
        Dim lal As String
        Dim pgbf As String
        Dim streak As String
        Dim wL As String
        Dim wStreak As Integer
        Dim lStreak As Integer
        Dim i As Integer
        Dim dv As Integer
        Dim teamFile As Integer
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
        Dim gNamet As String
        Dim lgamet As Integer
        Dim rgamet As Integer
        Dim rHhrunst As Integer
        Dim rHvrunst As Integer
        Dim lHhrunst As Integer
        Dim lHvrunst As Integer
        Dim divisionNamet As String
        Dim divisiont As String
        Dim runsFort As Integer
        Dim runsAgainstt As Integer
        Dim lHhitst As Integer
        Dim lHvhitst As Integer
        Dim rHhitst As Integer
        Dim rHvhitst As Integer
        Dim hitsTotalt As Integer
        Dim errsTotalt As Integer
        Dim lLOBt As Integer
        Dim lDPt As Integer
        Dim leagueName(0) As String
        Dim lgame(0) As Integer
        Dim rgame(0) As Integer
        Dim rHhruns(0) As Integer
        Dim rHvruns(0) As Integer
        Dim lHhruns(0) As Integer
        Dim lHvruns(0) As Integer
        Dim runsFor(0) As Integer
        Dim runsAgainst(0) As Integer
        Dim lHhits(0) As Integer
        Dim lHvhits(0) As Integer
        Dim rHhits(0) As Integer
        Dim rHvhits(0) As Integer
        Dim hitsTotal(0) As Integer
        Dim errsTotal(0) As Integer
        Dim lLOB(0) As Integer
        Dim lDP(0) As Integer
        Dim divisionName(0) As String
        Dim div(0) As String
        Dim gb(0) As String
        Dim str As String = ""
        Dim str0 As String = ""
        Dim maxDivisions As Integer = 0
        Dim vexists As Boolean = False
        Dim hexists As Boolean = False
        ' The team list is built from the game rows, and each row can add its visitor and its home
        ' team. A team is keyed by name plus league column, so the same name in two leagues
        ' becomes two entries.
        For rcount As Integer = 0 To ds.Tables("Stat_Summary").Rows.Count - 1
            ProgressLabel.Text = "Gathering Teams..."
            Application.DoEvents()
            '
            ' get team names here
            '
            vexists = False
            hexists = False
            ' This is a linear search over the entries collected so far. With none yet, the loop
            ' body never runs and both teams of the first row are added.
            For vi As Integer = 0 To maxDivisions - 1
                If ds.Tables(stat).Rows(rcount)("Vnam").ToString = leagueName(vi) AndAlso ds.Tables(stat).Rows(rcount)("Vleague").ToString = divisionName(vi) Then
                    vexists = True
                End If
                If vexists Then Exit For
            Next
            For hi As Integer = 0 To maxDivisions - 1
                If ds.Tables(stat).Rows(rcount)("Hnam").ToString = leagueName(hi) AndAlso ds.Tables(stat).Rows(rcount)("Hleague").ToString = divisionName(hi) Then
                    hexists = True
                End If
                If hexists Then Exit For
            Next
            ' hexists was computed before the visitor was appended. A row whose home name and
            ' league equal its visitor's therefore adds that pair twice.
            If Not vexists Then
                ' ReDim Preserve to index maxDivisions gives a length of maxDivisions + 1 and
                ' keeps existing values. The first entry goes into the single element the arrays
                ' were declared with. All these arrays are parallel: index k refers to the same
                ' team in each one.
                ReDim Preserve leagueName(maxDivisions)
                ReDim Preserve lgame(maxDivisions)
                ReDim Preserve rgame(maxDivisions)
                ReDim Preserve rHhruns(maxDivisions)
                ReDim Preserve rHvruns(maxDivisions)
                ReDim Preserve lHhruns(maxDivisions)
                ReDim Preserve lHvruns(maxDivisions)
                ReDim Preserve divisionName(maxDivisions)
                ReDim Preserve div(maxDivisions)
                ReDim Preserve runsFor(maxDivisions)
                ReDim Preserve runsAgainst(maxDivisions)
                ReDim Preserve lHhits(maxDivisions)
                ReDim Preserve lHvhits(maxDivisions)
                ReDim Preserve rHhits(maxDivisions)
                ReDim Preserve rHvhits(maxDivisions)
                ReDim Preserve hitsTotal(maxDivisions)
                ReDim Preserve errsTotal(maxDivisions)
                ReDim Preserve lLOB(maxDivisions)
                ReDim Preserve lDP(maxDivisions)
                leagueName(maxDivisions) = ds.Tables(stat).Rows(rcount)("Vnam").ToString
                lgame(maxDivisions) = 0
                rgame(maxDivisions) = 0
                lHhruns(maxDivisions) = 0
                lHvruns(maxDivisions) = 0
                rHhruns(maxDivisions) = 0
                rHvruns(maxDivisions) = 0
                divisionName(maxDivisions) = ds.Tables(stat).Rows(rcount)("Vleague").ToString
                div(maxDivisions) = ds.Tables(stat).Rows(rcount)("Vdiv").ToString
                runsFor(maxDivisions) = 0
                runsAgainst(maxDivisions) = 0
                lHhits(maxDivisions) = 0
                lHvhits(maxDivisions) = 0
                rHhits(maxDivisions) = 0
                rHvhits(maxDivisions) = 0
                hitsTotal(maxDivisions) = 0
                errsTotal(maxDivisions) = 0
                lLOB(maxDivisions) = 0
                lDP(maxDivisions) = 0
                ' maxDivisions counts entries, one per team, and is the loop bound for everything
                ' below.
                maxDivisions += 1
            End If

            If Not hexists Then
                ReDim Preserve leagueName(maxDivisions)
                ReDim Preserve lgame(maxDivisions)
                ReDim Preserve rgame(maxDivisions)
                ReDim Preserve rHhruns(maxDivisions)
                ReDim Preserve rHvruns(maxDivisions)
                ReDim Preserve lHhruns(maxDivisions)
                ReDim Preserve lHvruns(maxDivisions)
                ReDim Preserve divisionName(maxDivisions)
                ReDim Preserve div(maxDivisions)
                ReDim Preserve runsFor(maxDivisions)
                ReDim Preserve runsAgainst(maxDivisions)
                ReDim Preserve lHhits(maxDivisions)
                ReDim Preserve lHvhits(maxDivisions)
                ReDim Preserve rHhits(maxDivisions)
                ReDim Preserve rHvhits(maxDivisions)
                ReDim Preserve hitsTotal(maxDivisions)
                ReDim Preserve errsTotal(maxDivisions)
                ReDim Preserve lLOB(maxDivisions)
                ReDim Preserve lDP(maxDivisions)
                leagueName(maxDivisions) = ds.Tables(stat).Rows(rcount)("Hnam").ToString
                lgame(maxDivisions) = 0
                rgame(maxDivisions) = 0
                lHhruns(maxDivisions) = 0
                lHvruns(maxDivisions) = 0
                rHhruns(maxDivisions) = 0
                rHvruns(maxDivisions) = 0
                divisionName(maxDivisions) = ds.Tables(stat).Rows(rcount)("Hleague").ToString
                div(maxDivisions) = ds.Tables(stat).Rows(rcount)("Hdiv").ToString
                runsFor(maxDivisions) = 0
                runsAgainst(maxDivisions) = 0
                lHhits(maxDivisions) = 0
                lHvhits(maxDivisions) = 0
                rHhits(maxDivisions) = 0
                rHvhits(maxDivisions) = 0
                hitsTotal(maxDivisions) = 0
                errsTotal(maxDivisions) = 0
                lLOB(maxDivisions) = 0
                lDP(maxDivisions) = 0
                maxDivisions += 1
            End If
        Next rcount

        ' This ReDim has no Preserve. gb is filled only after sorting.
        ReDim gb(maxDivisions)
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
        gpFlip = False
        ' Colors are converted to text once, for the HTML attributes that follow "#".
        gpBack = GetColorAsText(GameReportPageBackColor)
        gpText = GetColorAsText(GameReportPageTextColor)
        gpTitleBack = GetColorAsText(GameReportTitleBackColor)
        gpTitleText = GetColorAsText(GameReportTitleTextColor)
        gpLgBack = GetColorAsText(GameReportLgDivBackColor)
        gpLgText = GetColorAsText(GameReportLgDivTextColor)
        gpLineBack = GetColorAsText(GameReportDataLineBackColor)
        gpLineText = GetColorAsText(GameReportDataLineTextColor)
        gpAltBack = GetColorAsText(GameReportAltDataLineBackColor)
        gpAltText = GetColorAsText(GameReportAltDataLineTextColor)
        gpLink = GetColorAsText(GameReportLinkColor)
        ' With useBox False, the Game # cell is always plain text, never a link to a .box file.
        useBox = False
        For team As Integer = 0 To maxDivisions - 1
            ProgressLabel.Text = "Creating Team Page For " & leagueName(team) & "..."
            Application.DoEvents()
            ' FreeFile returns an unused file number. The file is closed at the end of each
            ' iteration, so the number is free again for the next team.
            teamFile = FreeFile()
            ' Running totals, streak and row shading restart for each team page. The per-team
            ' arrays need no reset here: each entry's tallies start at zero and are filled only
            ' during its own iteration.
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
            ' The file name is the team name plus ".html", the same name the index and the game
            ' rows link to. OpenMode.Output replaces an existing file. Two entries sharing a name
            ' in different leagues write to the same file, and the later one replaces the earlier.
            FileOpen(teamFile, webDir & leagueName(team) & ".html", OpenMode.Output, OpenAccess.Write)
            PrintLine(teamFile, "<HTML>")
            PrintLine(teamFile, "<HEAD><TITLE>" & leagueName(team) & " Season Recap</TITLE></HEAD>")
            PrintLine(teamFile, "<BODY BGCOLOR=""#" & gpBack & """ LINK=""#" & gpLink & """ VLINK=""#" & gpLink & """ TEXT=""#" & gpText & """>")
            PrintLine(teamFile, "<FONT FACE=""Tahoma"">")
            PrintLine(teamFile, "<B>Game Report For " & leagueName(team) & "</B><BR><BR>")
            PrintLine(teamFile, "<B>Other Reports...</B><BR>")
            PrintLine(teamFile, "<A HREF=""" & leagueName(team) & "-Batting.html"">View Batting Report</A><BR>")
            PrintLine(teamFile, "<A HREF=""" & leagueName(team) & "-Pitching.html"">View Pitching Report</A><BR>")
            PrintLine(teamFile, "<A HREF=""" & leagueName(team) & "-Fielding.html"">View Fielding Report</A><BR><BR>")
            PrintLine(teamFile, "<TABLE WIDTH=200% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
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
            For rowNum As Integer = 0 To ds.Tables(stat).Rows.Count - 1
                ' This is the visiting side of a game. The win test is strict, so a tie is tallied
                ' as a loss for both teams.
                If ds.Tables(stat).Rows(rowNum)("Vnam").ToString = leagueName(team) AndAlso ds.Tables(stat).Rows(rowNum)("Vleague").ToString = divisionName(team) Then
                    If CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString) > CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString) Then
                        ' lgame counts wins and rgame counts losses. rHhruns/rHvruns count road
                        ' wins/losses, and lHhruns/lHvruns count home wins/losses, which is how
                        ' the standings columns read them.
                        lgame(team) += 1
                        rHhruns(team) += 1
                        ' rHhits and rHvhits collect runs scored and allowed in road games. The
                        ' index divides them by road games to get the road scoring averages.
                        rHhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        rHvhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tWins += 1
                        tRoadWins += 1
                        tRoadRuns += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tRoadOpp += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        wStreak += 1
                        lStreak = 0
                    Else
                        rgame(team) += 1
                        rHvruns(team) += 1
                        rHhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        rHvhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tLosses += 1
                        tRoadLosses += 1
                        tRoadRuns += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tRoadOpp += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        lStreak += 1
                        wStreak = 0
                    End If
                    ' These are season totals for the standings, counted for every game whatever
                    ' the result. hitsTotal, errsTotal, lLOB and lDP take this side's own hits,
                    ' errors, LOB and DP columns.
                    runsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                    runsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                    hitsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vhits").ToString)
                    errsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Verrs").ToString)
                    lLOB(team) += CInt(ds.Tables(stat).Rows(rowNum)("VLOB").ToString)
                    lDP(team) += CInt(ds.Tables(stat).Rows(rowNum)("VDPs").ToString)
                    tRuns += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                    tOpp += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                End If
                If ds.Tables(stat).Rows(rowNum)("Hnam").ToString = leagueName(team) AndAlso ds.Tables(stat).Rows(rowNum)("Hleague").ToString = divisionName(team) Then
                    ' This is the home side of a game, with the same strict win test.
                    If CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString) > CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString) Then
                        lgame(team) += 1
                        lHhruns(team) += 1
                        ' Likewise, lHhits and lHvhits collect runs scored and allowed at home.
                        lHhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        lHvhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tWins += 1
                        tHomeWins += 1
                        tHomeRuns += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tHomeOpp += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        wStreak += 1
                        lStreak = 0
                    Else
                        rgame(team) += 1
                        lHvruns(team) += 1
                        lHhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        lHvhits(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        tLosses += 1
                        tHomeLosses += 1
                        tHomeRuns += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                        tHomeOpp += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                        lStreak += 1
                        wStreak = 0
                    End If
                    ' For the home side, runs for and against are taken from the opposite columns
                    ' to the visiting block.
                    runsAgainst(team) += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                    runsFor(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                    hitsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Hhit").ToString)
                    errsTotal(team) += CInt(ds.Tables(stat).Rows(rowNum)("Herr").ToString)
                    lLOB(team) += CInt(ds.Tables(stat).Rows(rowNum)("HLOB").ToString)
                    lDP(team) += CInt(ds.Tables(stat).Rows(rowNum)("HDPs").ToString)
                    tRuns += CInt(ds.Tables(stat).Rows(rowNum)("Hrun").ToString)
                    tOpp += CInt(ds.Tables(stat).Rows(rowNum)("Vruns").ToString)
                End If
                ' This check runs after every row, including rows the team did not play in. The
                ' counters do not change on those rows, so the streak text carries over. After any
                ' game, only one of wStreak and lStreak is nonzero.
                If wStreak > 0 Then
                    streak = "W " & wStreak
                    wL = "W"
                Else
                    streak = "L " & lStreak
                    wL = "L"
                End If
                ' One line is printed per game the team took part in. The Game # cell is rowNum +
                ' 1, the game's position in the whole table, not the team's own game count.
                If (ds.Tables(stat).Rows(rowNum)("Vnam").ToString = leagueName(team) Or ds.Tables(stat).Rows(rowNum)("Hnam").ToString = leagueName(team)) AndAlso (ds.Tables(stat).Rows(rowNum)("Vleague").ToString = divisionName(team) Or ds.Tables(stat).Rows(rowNum)("Hleague").ToString = divisionName(team)) Then
                    If useBox Then
                        str = "<TD><FONT COLOR=""#" & gpAltText & """><A HREF=""Game " & (rowNum + 1) & ".box"">" & (rowNum + 1) & "</A></FONT></TD>"
                        str0 = "<TD><FONT COLOR=""#" & gpLineText & """><A HREF=""Game " & (rowNum + 1) & ".box"">" & (rowNum + 1) & "</A></FONT></TD>"
                    Else
                        str = "<TD><FONT COLOR=""#" & gpAltText & """>" & (rowNum + 1) & "</FONT></TD>"
                        str0 = "<TD><FONT COLOR=""#" & gpLineText & """>" & (rowNum + 1) & "</FONT></TD>"
                    End If
                    ' The flag is toggled before printing, so the first data row of each page uses
                    ' the alternate colors.
                    gpFlip = Not gpFlip
                    If gpFlip Then
                        ' Score always shows home runs first, then visitor runs, whichever side
                        ' this team was on. Records and run differences are running totals through
                        ' this game. Averages divide by games played so far. The tallies are
                        ' Double, so a split with no games yet gives 0/0 = NaN rather than an
                        ' exception. "##.000" drops the leading zero: 4.5 prints "4.500" and 0.5
                        ' prints ".500".
                        PrintLine(teamFile, "<TR BGCOLOR=""#" & gpAltBack & """>" & str & _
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
                        PrintLine(teamFile, "<TR BGCOLOR=""#" & gpLineBack & """>" & str0 & _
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
            PrintLine(teamFile, "</TABLE>")
            PrintLine(teamFile, "</FONT>")
            PrintLine(teamFile, "</BODY>")
            PrintLine(teamFile, "</HTML>")
            FileClose(teamFile)
        Next
        '
        ' now bubblesort by league, division and wins
        '
        i = 0
        ' Sort pass one swaps whenever the left league value is less than the right, so leagues
        ' end in descending string order. Each swap resets i to 0, and the loop ends only when a
        ' full scan from 0 to maxDivisions-2 finds nothing to swap. At least two entries are
        ' required, since the first comparison reads index 1.
        Do
            If divisionName(i) < divisionName(i + 1) Then
                ' A swap has to move every parallel array through its temporary. An array added to
                ' the tallies must also be added here, to the two later swap blocks and to both
                ' ReDim blocks. Otherwise its values stay behind with the wrong team.
                gNamet = leagueName(i + 1)
                lgamet = lgame(i + 1)
                rgamet = rgame(i + 1)
                rHhrunst = rHhruns(i + 1)
                rHvrunst = rHvruns(i + 1)
                lHhrunst = lHhruns(i + 1)
                lHvrunst = lHvruns(i + 1)
                divisionNamet = divisionName(i + 1)
                divisiont = div(i + 1)
                runsFort = runsFor(i + 1)
                runsAgainstt = runsAgainst(i + 1)
                lHhitst = lHhits(i + 1)
                lHvhitst = lHvhits(i + 1)
                rHhitst = rHhits(i + 1)
                rHvhitst = rHvhits(i + 1)
                hitsTotalt = hitsTotal(i + 1)
                errsTotalt = errsTotal(i + 1)
                lLOBt = lLOB(i + 1)
                lDPt = lDP(i + 1)
                leagueName(i + 1) = leagueName(i)
                lgame(i + 1) = lgame(i)
                rgame(i + 1) = rgame(i)
                rHhruns(i + 1) = rHhruns(i)
                rHvruns(i + 1) = rHvruns(i)
                lHhruns(i + 1) = lHhruns(i)
                lHvruns(i + 1) = lHvruns(i)
                divisionName(i + 1) = divisionName(i)
                div(i + 1) = div(i)
                runsFor(i + 1) = runsFor(i)
                runsAgainst(i + 1) = runsAgainst(i)
                lHhits(i + 1) = lHhits(i)
                lHvhits(i + 1) = lHvhits(i)
                rHhits(i + 1) = rHhits(i)
                rHvhits(i + 1) = rHvhits(i)
                hitsTotal(i + 1) = hitsTotal(i)
                errsTotal(i + 1) = errsTotal(i)
                lLOB(i + 1) = lLOB(i)
                lDP(i + 1) = lDP(i)
                leagueName(i) = gNamet
                lgame(i) = lgamet
                rgame(i) = rgamet
                rHhruns(i) = rHhrunst
                rHvruns(i) = rHvrunst
                lHhruns(i) = lHhrunst
                lHvruns(i) = lHvrunst
                divisionName(i) = divisionNamet
                div(i) = divisiont
                runsFor(i) = runsFort
                runsAgainst(i) = runsAgainstt
                lHhits(i) = lHhitst
                lHvhits(i) = lHvhitst
                rHhits(i) = rHhitst
                rHvhits(i) = rHvhitst
                hitsTotal(i) = hitsTotalt
                errsTotal(i) = errsTotalt
                lLOB(i) = lLOBt
                lDP(i) = lDPt
                i = 0
            Else
                i = i + 1
            End If
        Loop Until i = maxDivisions - 1

        i = 0
        Do
            ' Pass two compares only neighbours in the same league. It orders divisions descending
            ' inside each league without disturbing the league order from pass one.
            If divisionName(i) = divisionName(i + 1) Then
                If div(i) < div(i + 1) Then
                    gNamet = leagueName(i + 1)
                    lgamet = lgame(i + 1)
                    rgamet = rgame(i + 1)
                    rHhrunst = rHhruns(i + 1)
                    rHvrunst = rHvruns(i + 1)
                    lHhrunst = lHhruns(i + 1)
                    lHvrunst = lHvruns(i + 1)
                    divisionNamet = divisionName(i + 1)
                    divisiont = div(i + 1)
                    runsFort = runsFor(i + 1)
                    runsAgainstt = runsAgainst(i + 1)
                    lHhitst = lHhits(i + 1)
                    lHvhitst = lHvhits(i + 1)
                    rHhitst = rHhits(i + 1)
                    rHvhitst = rHvhits(i + 1)
                    hitsTotalt = hitsTotal(i + 1)
                    errsTotalt = errsTotal(i + 1)
                    lLOBt = lLOB(i + 1)
                    lDPt = lDP(i + 1)
                    leagueName(i + 1) = leagueName(i)
                    lgame(i + 1) = lgame(i)
                    rgame(i + 1) = rgame(i)
                    rHhruns(i + 1) = rHhruns(i)
                    rHvruns(i + 1) = rHvruns(i)
                    lHhruns(i + 1) = lHhruns(i)
                    lHvruns(i + 1) = lHvruns(i)
                    divisionName(i + 1) = divisionName(i)
                    div(i + 1) = div(i)
                    runsFor(i + 1) = runsFor(i)
                    runsAgainst(i + 1) = runsAgainst(i)
                    lHhits(i + 1) = lHhits(i)
                    lHvhits(i + 1) = lHvhits(i)
                    rHhits(i + 1) = rHhits(i)
                    rHvhits(i + 1) = rHvhits(i)
                    hitsTotal(i + 1) = hitsTotal(i)
                    errsTotal(i + 1) = errsTotal(i)
                    lLOB(i + 1) = lLOB(i)
                    lDP(i + 1) = lDP(i)
                    leagueName(i) = gNamet
                    lgame(i) = lgamet
                    rgame(i) = rgamet
                    rHhruns(i) = rHhrunst
                    rHvruns(i) = rHvrunst
                    lHhruns(i) = lHhrunst
                    lHvruns(i) = lHvrunst
                    divisionName(i) = divisionNamet
                    div(i) = divisiont
                    runsFor(i) = runsFort
                    runsAgainst(i) = runsAgainstt
                    lHhits(i) = lHhitst
                    lHvhits(i) = lHvhitst
                    rHhits(i) = rHhitst
                    rHvhits(i) = rHvhitst
                    hitsTotal(i) = hitsTotalt
                    errsTotal(i) = errsTotalt
                    lLOB(i) = lLOBt
                    lDP(i) = lDPt
                    i = 0
                Else
                    i = i + 1
                End If
            Else
                i = i + 1
            End If
        Loop Until i = maxDivisions - 1

        i = 0
        Do
            If divisionName(i) = divisionName(i + 1) Then
                If div(i) = div(i + 1) Then
                    ' Pass three orders entries by wins, most first, within one league and
                    ' division. Equal wins are never swapped, so ties keep the order left by the
                    ' earlier passes. The games-behind step below depends on the leader coming
                    ' first.
                    If lgame(i) < lgame(i + 1) Then
                        gNamet = leagueName(i + 1)
                        lgamet = lgame(i + 1)
                        rgamet = rgame(i + 1)
                        rHhrunst = rHhruns(i + 1)
                        rHvrunst = rHvruns(i + 1)
                        lHhrunst = lHhruns(i + 1)
                        lHvrunst = lHvruns(i + 1)
                        divisionNamet = divisionName(i + 1)
                        divisiont = div(i + 1)
                        runsFort = runsFor(i + 1)
                        runsAgainstt = runsAgainst(i + 1)
                        lHhitst = lHhits(i + 1)
                        lHvhitst = lHvhits(i + 1)
                        rHhitst = rHhits(i + 1)
                        rHvhitst = rHvhits(i + 1)
                        hitsTotalt = hitsTotal(i + 1)
                        errsTotalt = errsTotal(i + 1)
                        lLOBt = lLOB(i + 1)
                        lDPt = lDP(i + 1)
                        leagueName(i + 1) = leagueName(i)
                        lgame(i + 1) = lgame(i)
                        rgame(i + 1) = rgame(i)
                        rHhruns(i + 1) = rHhruns(i)
                        rHvruns(i + 1) = rHvruns(i)
                        lHhruns(i + 1) = lHhruns(i)
                        lHvruns(i + 1) = lHvruns(i)
                        divisionName(i + 1) = divisionName(i)
                        div(i + 1) = div(i)
                        runsFor(i + 1) = runsFor(i)
                        runsAgainst(i + 1) = runsAgainst(i)
                        lHhits(i + 1) = lHhits(i)
                        lHvhits(i + 1) = lHvhits(i)
                        rHhits(i + 1) = rHhits(i)
                        rHvhits(i + 1) = rHvhits(i)
                        hitsTotal(i + 1) = hitsTotal(i)
                        errsTotal(i + 1) = errsTotal(i)
                        lLOB(i + 1) = lLOB(i)
                        lDP(i + 1) = lDP(i)
                        leagueName(i) = gNamet
                        lgame(i) = lgamet
                        rgame(i) = rgamet
                        rHhruns(i) = rHhrunst
                        rHvruns(i) = rHvrunst
                        lHhruns(i) = lHhrunst
                        lHvruns(i) = lHvrunst
                        divisionName(i) = divisionNamet
                        div(i) = divisiont
                        runsFor(i) = runsFort
                        runsAgainst(i) = runsAgainstt
                        lHhits(i) = lHhitst
                        lHvhits(i) = lHvhitst
                        rHhits(i) = rHhitst
                        rHvhits(i) = rHvhitst
                        hitsTotal(i) = hitsTotalt
                        errsTotal(i) = errsTotalt
                        lLOB(i) = lLOBt
                        lDP(i) = lDPt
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
        Loop Until i = maxDivisions - 1
        ' Every entry starts as "--" and only entries after the first of their league and division
        ' group are overwritten, so each group leader keeps "--". i starts at 1 because entry 0
        ' always leads its group.
        i = 1
        For gi As Integer = 0 To maxDivisions - 1
            gb(gi) = "--"
        Next
        dv = 0
        Do
            If divisionName(dv) = divisionName(i) Then
                If div(dv) = div(i) Then
                    ' Games behind is measured against the group leader at dv, which the win sort
                    ' placed first: half the win gap plus half the loss gap. Example: leader 60-40
                    ' and this team 55-44 give ((60-55)+(44-40))/2 = 4.5, printed "4.5". "/" on
                    ' Integers yields a Double, so half games are kept.
                    gb(i) = Format((lgame(dv) - lgame(i) + (rgame(i) - rgame(dv))) / 2, "###.0")
                Else
                    ' A new division starts here (or a new league, below), so this entry becomes
                    ' the leader the following entries are measured against.
                    dv = i
                End If
            Else
                dv = i
            End If
            i = i + 1
        Loop Until i = maxDivisions
        flip = False
        ProgressLabel.Text = "Creating Standings Index Page..."
        Application.DoEvents()
        t = FreeFile()
        tnam1 = GetColorAsText(StandingsPageBackColor)
        lal = GetColorAsText(StandingsLinkColor)
        ' Visited links use the same color as unvisited ones.
        pgbf = lal
        tnam2 = GetColorAsText(StandingsPageTextColor)
        tnam3 = GetColorAsText(StandingsLgDivBackColor)
        tnam4 = GetColorAsText(StandingsLgDivTextColor)
        rnam1 = GetColorAsText(StandingsDataLineBackColor)
        rnam2 = GetColorAsText(StandingsDataLineTextColor)
        rnam3 = GetColorAsText(StandingsAltDataLineBackColor)
        rnam4 = GetColorAsText(StandingsAltDataLineTextColor)
        FileOpen(t, webDir & "index.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(t, "<HTML>")
        PrintLine(t, "<HEAD><TITLE>Season Recap</TITLE></HEAD>")
        PrintLine(t, "<BODY BGCOLOR=""#" & tnam1 & """ LINK=""#" & lal & """ VLINK=""#" & pgbf & """ TEXT=""#" & tnam2 & """>")
        PrintLine(t, "<FONT FACE=""Tahoma"">")
        PrintLine(t, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
        ' teamGames gets one row per sorted entry: column 0 holds the name and column 1 holds
        ' games played, wins plus losses.
        ReDim teamGames(maxDivisions - 1, 1)
        For thisTeam As Integer = 0 To maxDivisions - 1
            teamGames(thisTeam, 0) = leagueName(thisTeam)
            teamGames(thisTeam, 1) = lgame(thisTeam) + rgame(thisTeam)
        Next
        ' Headings are printed only where the league or division differs from the previous entry,
        ' which relies on the sorts above having grouped the entries. A league change prints both
        ' the league heading and the division heading.
        For h As Integer = 0 To maxDivisions - 1
            flip = Not flip
            If h = 0 Then
                PrintLine(t, "<TR BGCOLOR=""#" & tnam3 & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & tnam4 & """>" & divisionName(h) & " League</FONT></B></TD></TR>")
                PrintLine(t, "<TR BGCOLOR=""#" & tnam3 & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & tnam4 & """>" & div(h) & " Division</FONT></B></TD></TR>")
                PrintLine(t, DoStandingsHeaderLine1)
                PrintLine(t, DoStandingsHeaderLine2)
            ElseIf divisionName(h) <> divisionName(h - 1) Then
                PrintLine(t, "<TR BGCOLOR=""#" & tnam3 & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & tnam4 & """>" & divisionName(h) & " League</FONT></B></TD></TR>")
                PrintLine(t, "<TR BGCOLOR=""#" & tnam3 & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & tnam4 & """>" & div(h) & " Division</FONT></B></TD></TR>")
                PrintLine(t, DoStandingsHeaderLine1)
                PrintLine(t, DoStandingsHeaderLine2)
            ElseIf div(h) <> div(h - 1) Then
                PrintLine(t, "<TR BGCOLOR=""#" & tnam3 & """><TD COLSPAN=20 ALIGN=CENTER><B><FONT COLOR=""#" & tnam4 & """>" & div(h) & " Division</FONT></B></TD></TR>")
                PrintLine(t, DoStandingsHeaderLine1)
                PrintLine(t, DoStandingsHeaderLine2)
            End If
            If flip Then
                ' PCT is wins over games with "#.000", so 60-40 prints ".600". Home and road
                ' averages divide runs by that split's games with "#0.00", so 4.5 prints "4.50".
                ' The last column gives runs for and against per game over all games.
                PrintLine(t, "<TR BGCOLOR=""#" & rnam3 & """><TD><FONT COLOR=""#" & rnam4 & """><A HREF=""" & leagueName(h) & ".html"">" & leagueName(h) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & lgame(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & rgame(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & Format((lgame(h) / (lgame(h) + rgame(h))), "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & gb(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>(" & lHhruns(h) & "-" & lHvruns(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>(" & rHhruns(h) & "-" & rHvruns(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & lHhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & lHvhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & Format((lHhits(h) / (lHhruns(h) + lHvruns(h))), "#0.00") & "-" & Format((lHvhits(h) / (lHhruns(h) + lHvruns(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & rHhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & rHvhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & Format((rHhits(h) / (rHhruns(h) + rHvruns(h))), "#0.00") & "-" & Format((rHvhits(h) / (rHhruns(h) + rHvruns(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & runsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & runsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & hitsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & errsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & lLOB(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & lDP(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam4 & """>" & Format((runsFor(h) / (lgame(h) + rgame(h))), "#0.00") & "-" & Format((runsAgainst(h) / (lgame(h) + rgame(h))), "#0.00") & "</FONT></TD></TR>")
            Else
                PrintLine(t, "<TR BGCOLOR=""#" & rnam1 & """><TD><FONT COLOR=""#" & rnam2 & """><A HREF=""" & leagueName(h) & ".html"">" & leagueName(h) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & lgame(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & rgame(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & Format((lgame(h) / (lgame(h) + rgame(h))), "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & gb(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>(" & lHhruns(h) & "-" & lHvruns(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>(" & rHhruns(h) & "-" & rHvruns(h) & ")</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & lHhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & lHvhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & Format((lHhits(h) / (lHhruns(h) + lHvruns(h))), "#0.00") & "-" & Format((lHvhits(h) / (lHhruns(h) + lHvruns(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & rHhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & rHvhits(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & Format((rHhits(h) / (rHhruns(h) + rHvruns(h))), "#0.00") & "-" & Format((rHvhits(h) / (rHhruns(h) + rHvruns(h))), "#0.00") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & runsFor(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & runsAgainst(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & hitsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & errsTotal(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & lLOB(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & lDP(h) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & rnam2 & """>" & Format((runsFor(h) / (lgame(h) + rgame(h))), "#0.00") & "-" & Format((runsAgainst(h) / (lgame(h) + rgame(h))), "#0.00") & "</FONT></TD></TR>")
            End If
        Next
        PrintLine(t, "</TABLE><BR><BR>")
        PrintLine(t, "<A HREF=""BattingLeaders.html"">Batting Leaders</A><BR>")
        PrintLine(t, "<A HREF=""PitchingLeaders.html"">Pitching Leaders</A><BR>")
        PrintLine(t, "<A HREF=""LeagueBattingLeaders.html"">League Batting Leaders</A><BR>")
        PrintLine(t, "<A HREF=""LeaguePitchingLeaders.html"">League Pitching Leaders</A><BR>")
        PrintLine(t, "<A HREF=""TeamBattingReport.html"">Team Batting Report</A><BR>")
        PrintLine(t, "<A HREF=""TeamPitchingReport.html"">Team Pitching Report</A><BR>")
        PrintLine(t, "</FONT>")
        PrintLine(t, "</BODY>")
        PrintLine(t, "</HTML>")
        FileClose(t)
    End Sub

End Class
