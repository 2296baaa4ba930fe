' Builds one static HTML fielding report per team from the in-memory dataset, with
' DoFieldingReports as the only routine. It first walks the game rows of the stat table and
' collects each visiting and home team that is not yet listed, keyed by a name and league pair
' held in two parallel arrays. It then writes a file for each collected team and scans the fld
' table for that team's players. For each player, the ten per-position error, assist, putout and
' game columns are summed into totals that feed the table cells and a fielding percentage. Option
' Strict Off is what lets those String column values be added directly onto Double totals.
Option Strict Off
Option Explicit On

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes: first it gathers the team list, then it writes one file per team. The
    ''' colors are read once up front, so every page and row uses the same values. DoEvents yields
    ''' to the UI so the progress label repaints during the long loops.
    ''' </summary>
    Private Sub DoFieldingReports()
        ProgressLabel.Text = "Creating Fielding Reports..."
        System.Windows.Forms.Application.DoEvents()

        ' Holds the number from FreeFile, which is taken afresh for each team's file and closed
        ' before the next file is opened.
        Dim filenum As Integer = 0
        Dim PageBackColor As String
        Dim PageTextColor As String
        Dim TitleBackColor As String
        Dim TitleTextColor As String
        Dim DataLineBackColor As String
        Dim DataLineTextColor As String
        Dim AltDataLineBackColor As String
        Dim AltDataLineTextColor As String
        Dim LinkColor As String

        ' AlreadyInTeams tracks the visiting team and TmAlreadyInTeams the home team of the
        ' current game row.
        Dim AlreadyInTeams As Boolean = False
        ' team and league are parallel arrays, so team(k) and league(k) together identify one
        ' team, and teams counts the filled slots. They start with one empty slot so that ReDim
        ' Preserve can grow them as entries are added.
        Dim team() As String
        Dim league() As String
        ReDim team(0)
        ReDim league(0)
        Dim teams As Integer = 0
        Dim x, i, j As Integer
        Dim AlternatingRows, TmAlreadyInTeams As Boolean
        ' Per-player totals summed over positions 0 to 9. DoubleOutsByPos ends up holding assists
        ' and TripleOutsByPos holds putouts, so read them by what is summed into them.
        Dim DoubleOutsByPos, TripleOutsByPos, ErrsByPos As Double
        Dim FGamesByPos As Double

        'first block here creates an array of all the teams that are in the database
        'the players that we are going to browse and collect will only be players that are on those teams
        TmAlreadyInTeams = False
        ErrsByPos = 0
        DoubleOutsByPos = 0
        TripleOutsByPos = 0
        FGamesByPos = 0

        ' Each color is turned into text once and written after a "#" in the HTML attributes
        ' below.
        PageBackColor = GetColorAsText(FieldingReportPageBackColor)
        PageTextColor = GetColorAsText(FieldingReportPageTextColor)
        TitleBackColor = GetColorAsText(FieldingReportTitleBackColor)
        TitleTextColor = GetColorAsText(FieldingReportTitleTextColor)
        DataLineBackColor = GetColorAsText(FieldingReportDataLineBackColor)
        DataLineTextColor = GetColorAsText(FieldingReportDataLineTextColor)
        AltDataLineBackColor = GetColorAsText(FieldingReportAltDataLineBackColor)
        AltDataLineTextColor = GetColorAsText(FieldingReportAltDataLineTextColor)
        LinkColor = GetColorAsText(FieldingReportLinkColor)

        ' Every game row can add up to two teams, so a team is listed as soon as it appears in any
        ' row as visitor or home.
        For i = 0 To ds.Tables(stat).Rows.Count - 1
            ProgressLabel.Text = "Gathering Teams..."
            System.Windows.Forms.Application.DoEvents()

            ' Both flags are reset for each row so that one row's match does not hide a new team
            ' on the next row.
            AlreadyInTeams = False
            TmAlreadyInTeams = False

            ' A linear search on both name and league. A name match in a different league keeps
            ' the search going, so same-named teams in different leagues stay separate entries.
            For x = 0 To teams - 1
                If ds.Tables(stat).Rows(i)("Vnam").ToString = team(x) Then
                    If ds.Tables(stat).Rows(i)("Vleague").ToString = league(x) Then
                        AlreadyInTeams = True
                    End If
                End If

                If AlreadyInTeams = True Then
                    Exit For
                End If
            Next x

            ' The home search runs against the list as it stood before this row's visitor was
            ' appended.
            For x = 0 To teams - 1
                If ds.Tables(stat).Rows(i)("Hnam").ToString = team(x) Then
                    If ds.Tables(stat).Rows(i)("Hleague").ToString = league(x) Then
                        TmAlreadyInTeams = True
                    End If
                End If

                If TmAlreadyInTeams = True Then
                    Exit For
                End If
            Next x

            If AlreadyInTeams = False Then
                ' Grows both arrays together so they stay the same length. For example, with 3
                ' teams, ReDim Preserve team(3) keeps indexes 0 to 2 and opens index 3 for the new
                ' entry.
                ReDim Preserve team(teams)
                ReDim Preserve league(teams)

                team(teams) = ds.Tables(stat).Rows(i)("Vnam").ToString
                league(teams) = ds.Tables(stat).Rows(i)("Vleague").ToString

                teams = teams + 1
            End If

            If TmAlreadyInTeams = False Then
                ReDim Preserve team(teams)
                ReDim Preserve league(teams)

                team(teams) = ds.Tables(stat).Rows(i)("Hnam").ToString
                league(teams) = ds.Tables(stat).Rows(i)("Hleague").ToString

                teams = teams + 1
            End If
        Next i

        ' Set once and not reset inside the team loop, so the row shading carries over from one
        ' team's file into the next.
        AlternatingRows = False

        'after collecting the teams into the array, we now can step through the database 
        'and find each player on each team starting with the first team
        For j = 0 To teams - 1
            ProgressLabel.Text = "Creating Fielding Report For " & team(j) & "..."
            System.Windows.Forms.Application.DoEvents()

            ' FreeFile supplies an unused file number. OpenMode.Output creates the file or
            ' overwrites an existing one. webDir is joined to the team name with no separator, so
            ' it must already end with one.
            filenum = FreeFile()
            FileOpen(filenum, StatStructures.webDir & team(j) & "-Fielding.html", OpenMode.Output, OpenAccess.Write)
            PrintLine(filenum, "<HTML>") 'this code begins the construction of the html page
            PrintLine(filenum, "<HEAD><TITLE>Season Recap</TITLE></HEAD>")
            PrintLine(filenum, "<BODY BGCOLOR=""#" & PageBackColor & """ LINK=""#" & LinkColor & """ VLINK=""#" & LinkColor & """ TEXT=""#" & PageTextColor & """>")
            PrintLine(filenum, "<FONT FACE=""Tahoma"">") ' (these five lines build the start of the html doc)
            ' The header row has sixteen cells: Name, G, ten games-by-position columns from P
            ' through DH, then ERR, AST, PO and PCT. Each data row below must match this order.
            PrintLine(filenum, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
            PrintLine(filenum, "<TR BGCOLOR=""#" & TitleBackColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Name</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>P</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>C</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>1B</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>LF</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>CF</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>RF</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>DH</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ERR</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AST</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>PO</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>PCT</FONT></B></TD></TR>")

            'stepping through the table of fielding players
            For i = 0 To ds.Tables(fld).Rows.Count - 1
                'if we find the players on the team, then we collect his stats
                If ds.Tables(fld).Rows(i)("FTmNam").ToString = team(j) Then
                    ' A player belongs to team j only if both name and league match, which is the
                    ' same pair used to build the team list.
                    If ds.Tables(fld).Rows(i)("FLeague").ToString() = league(j) Then
                        ' Totals are reset for every player; without this they would accumulate
                        ' across all the players in the run.
                        ErrsByPos = 0
                        DoubleOutsByPos = 0
                        TripleOutsByPos = 0
                        FGamesByPos = 0

                        ' Each column value is turned into a string and then converted back to a
                        ' number by the + operator under Option Strict Off. An empty or
                        ' non-numeric value raises InvalidCastException, which ends this method
                        ' with the current file still open.
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos0").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos1").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos2").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos3").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos4").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos5").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos6").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos7").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos8").ToString
                        ErrsByPos = ErrsByPos + ds.Tables(fld).Rows(i)("FErrsByPos9").ToString

                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos0").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos1").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos2").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos3").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos4").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos5").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos6").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos7").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos8").ToString
                        DoubleOutsByPos = DoubleOutsByPos + ds.Tables(fld).Rows(i)("FAssistsByPos9").ToString

                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos0").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos1").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos2").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos3").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos4").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos5").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos6").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos7").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos8").ToString
                        TripleOutsByPos = TripleOutsByPos + ds.Tables(fld).Rows(i)("FPutOutsByPos9").ToString

                        ' G is the sum of the ten games-by-position counts rather than a separate
                        ' games field.
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos0").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos1").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos2").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos3").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos4").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos5").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos6").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos7").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos8").ToString
                        FGamesByPos = FGamesByPos + ds.Tables(fld).Rows(i)("FGamesByPos9").ToString


                        ' The flag is toggled before printing, so the first matched player of the
                        ' run gets the alternate colors.
                        AlternatingRows = Not AlternatingRows

                        If AlternatingRows Then
                            ' The position cells print the raw FGamesByPos0 to FGamesByPos9
                            ' values, with index 0 under P through index 9 under DH. PCT is (PO +
                            ' AST) / (PO + AST + ERR), formatted as #.000. For example, PO 120,
                            ' AST 30 and ERR 5 give 150/155 = 0.9677, shown as .968 because the
                            ' leading # drops the zero. A player with no chances divides 0 by 0 as
                            ' a Double, which gives NaN instead of throwing.
                            PrintLine(filenum, "<TR BGCOLOR=""#" & AltDataLineBackColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FNam").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & FGamesByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos0").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos1").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos2").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos3").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos4").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos5").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos6").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos7").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos8").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos9").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & ErrsByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & DoubleOutsByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TripleOutsByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(((TripleOutsByPos + DoubleOutsByPos) / (TripleOutsByPos + DoubleOutsByPos + ErrsByPos)), "#.000") & "</FONT></TD></TR>")
                        Else
                            ' This is the same row as above with the normal data line colors, so
                            ' any column change has to be made in both lines and in the header.
                            PrintLine(filenum, "<TR BGCOLOR=""#" & DataLineBackColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FNam").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & FGamesByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos0").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos1").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos2").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos3").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos4").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos5").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos6").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos7").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos8").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ds.Tables(fld).Rows(i)("FGamesByPos9").ToString & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & ErrsByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & DoubleOutsByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TripleOutsByPos & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(((TripleOutsByPos + DoubleOutsByPos) / (TripleOutsByPos + DoubleOutsByPos + ErrsByPos)), "#.000") & "</FONT></TD></TR>")
                        End If

                    End If
                End If
            Next i

            ' The closing tags are written even when no player matched, so a team with no fielding
            ' rows still gets a page with only the header row.
            PrintLine(filenum, "</TABLE>") ' this concludes the html doc
            PrintLine(filenum, "</FONT>")
            PrintLine(filenum, "</BODY>")
            PrintLine(filenum, "</HTML>")
            ' Closing the file flushes the page to disk and releases the file number before the
            ' next team's file is opened.
            FileClose(filenum)

        Next j

    End Sub

End Class
