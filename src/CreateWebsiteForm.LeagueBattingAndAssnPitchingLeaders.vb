Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region " Other Save League Batting Leaders A "
    ''' <summary>
    ''' Writes LeagueBattingLeaders.html. For each accepted league it runs twelve ranked queries,
    ''' keeps the top 25 of each, and lays them out as four rows of three categories.
    ''' </summary>
    Private Sub DoLeagueBattingLeadersA()
        Dim da As OleDb.OleDbDataAdapter  ' Variable to hold our data adapter.
        Dim loopValueC As Integer
        Dim loopValueL As Integer
        Dim loopValueR As Integer
        Dim loopValueRR As Integer
        Dim LeagueArray() As String
        Dim DetailArraySpacing As Integer
        Dim DetailArraySize As Integer
        Dim offset1 As Integer
        Dim ReportSize As Integer
        Dim DetailArray() As String
        Dim DetailArrayOrderBy() As String
        Dim FileNumber As Integer
        Dim PrintArray(,) As String
        Dim databool As Boolean
        Dim LineCounter As Integer
        Dim FillLoop As Integer

        ' Text
        Dim BattingLeadersReportPageBackColorText As String
        Dim BattingLeadersReportPageTextColorText As String
        Dim BattingLeadersReportTitleBackColorText As String
        Dim BattingLeadersReportTitleTextColorText As String

        ProgressLabel.Text = "Creating League Batting Leaders Report..."
        ' DoEvents lets the label repaint, since the rest of the work runs on the UI thread
        ' without yielding.
        Application.DoEvents()

        BattingLeadersReportPageBackColorText = GetColorAsText(BattingLeadersReportPageBackColor)
        BattingLeadersReportPageTextColorText = GetColorAsText(BattingLeadersReportPageTextColor)
        BattingLeadersReportTitleBackColorText = GetColorAsText(BattingLeadersReportTitleBackColor)
        BattingLeadersReportTitleTextColorText = GetColorAsText(BattingLeadersReportTitleTextColor)
        Dim BattingLeadersReportDataLineBackColorText = GetColorAsText(BattingLeadersReportDataLineBackColor)
        Dim BattingLeadersReportDataLineTextColorText = GetColorAsText(BattingLeadersReportDataLineTextColor)
        Dim BattingLeadersReportAltDataLineBackColorText = GetColorAsText(BattingLeadersReportAltDataLineBackColor)
        Dim BattingLeadersReportAltDataLineTextColorText = GetColorAsText(BattingLeadersReportAltDataLineTextColor)

        Dim BattingLeadersReportLinkColorText = GetColorAsText(BattingLeadersReportLinkColor)

        ' Set the databool variable to false to first make odd lines pop out backgroundwise then even lines.
        ' If we start with True it returns to an odd number and spits out even numbers for the odd lines
        ' and odd numbers for even lines not what we want to see, (just an extra tidbit I wanted to tell.
        databool = False

        LineCounter = 0 ' Line Counter used for filling up each report to 25 lines.

        FileNumber = 0  ' Set Filenumber equal to 0 and we can use this for filenumbering reports in html file.

        ' 12 Reports 25 lines each for every League.
        DetailArraySize = 24    ' 25 Detail lines per Report (Counting from 0);
        ReportSize = 11         ' 12 Reports we want to have (Counting from 0);

        ReDim DetailArray(15)
        ReDim LeagueArray(0)
        ReDim DetailArrayOrderBy(15)

        Dim StatsDataSet As New DataSet
        ' ssnFile is appended straight onto StatStructures.mdbDir, so mdbDir must end with a path
        ' separator.
        da = New OleDb.OleDbDataAdapter("SELECT DISTINCT BLeague FROM " & _
                   "Batting_Summary", "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                   "Data Source=" & StatStructures.mdbDir & ssnFile)
        ' Maps the adapter's default "Table" name so the result can be looked up as
        ' Tables("Batting_Summary").
        da.TableMappings.Add("Table", "Batting_Summary")
        Try
            da.Fill(StatsDataSet)
        Catch ex As Exception
            MsgBox("Error filling dataset from file " & StatStructures.mdbDir & ssnFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            ' Without the league list no page is written.
            Exit Sub
        End Try

        ' Set the array to zero for starting position.
        DetailArraySpacing = 0

        ' See how Many Leagues this Session contains.
        For loopValueC = 0 To StatsDataSet.Tables("Batting_Summary").Rows.Count - 1
            ' Blank, "Z" and single-space league values do not get a section on the page.
            If StatsDataSet.Tables("Batting_Summary").Rows(loopValueC).Item(0).ToString = vbNullString Then
            ElseIf StatsDataSet.Tables("Batting_Summary").Rows(loopValueC).Item(0).ToString = "Z" Then
            ElseIf StatsDataSet.Tables("Batting_Summary").Rows(loopValueC).Item(0).ToString = " " Then
            Else
                ' The array grows by one for each accepted league, and DetailArraySpacing ends as
                ' the league count. With none accepted, the league loop below does not run and the
                ' page holds only its header and footer.
                ReDim Preserve LeagueArray(DetailArraySpacing)
                LeagueArray(DetailArraySpacing) = StatsDataSet.Tables("Batting_Summary").Rows(loopValueC).Item(0).ToString
                DetailArraySpacing += 1
            End If
        Next

        '--- Dispose of the Variable. ---'
        StatsDataSet.Dispose()
        da.Dispose()

        DetailArray(0) = "At Bats"
        DetailArray(1) = "Runs"
        DetailArray(2) = "Hits"
        DetailArray(3) = "Total Bases"
        DetailArray(4) = "Doubles"
        DetailArray(5) = "Triples"
        DetailArray(6) = "Home Runs"
        DetailArray(7) = "RBI's"
        DetailArray(8) = "Stolen Bases"
        DetailArray(9) = "Walks"
        DetailArray(10) = "Strikeouts"
        DetailArray(11) = "Batting Average"

        '#########################################################################'
        '###     This will fill the array to make a null line in the report     ###'
        '###     when needed, so we can have the array still show a report      ###'
        '###     when there are fewer than 25 lines of data.                    ###'
        '#########################################################################'

        ReDim PrintArray(ReportSize, DetailArraySize)
        FillLoop = 0                                    'Do the Loop 25 times until Counter = 24

        Do
            PrintArray(0, FillLoop) = ""
            PrintArray(1, FillLoop) = ""
            PrintArray(2, FillLoop) = ""
            PrintArray(3, FillLoop) = ""
            PrintArray(4, FillLoop) = ""
            PrintArray(5, FillLoop) = ""
            PrintArray(6, FillLoop) = ""
            PrintArray(7, FillLoop) = ""
            PrintArray(8, FillLoop) = ""
            PrintArray(9, FillLoop) = ""
            PrintArray(10, FillLoop) = ""
            PrintArray(11, FillLoop) = ""

            FillLoop = FillLoop + 1 ' Augment counter by 1.
        Loop Until FillLoop > 24    ' Go until Fill Loop is more than 24

        '#########################################################################'
        '###             End Of Making Null array for No Data line             ###'
        '#########################################################################'

        databool = False        ' Sets Databool to false to make column shaded this way

        FileNumber = FreeFile()
        ' OpenMode.Output replaces any existing LeagueBattingLeaders.html in
        ' StatStructures.webDir.
        FileOpen(FileNumber, StatStructures.webDir & "LeagueBattingLeaders.html", OpenMode.Output, OpenAccess.Write)

        ' Start our detail array against our league array.

        PrintLine(FileNumber, "<HTML>")
        PrintLine(FileNumber, "<HEAD><TITLE>League Batting Leaders</TITLE></HEAD>")

        PrintLine(FileNumber, "<BODY BGCOLOR=""#" & BattingLeadersReportPageBackColorText & """ LINK=""#" & BattingLeadersReportLinkColorText & """ VLINK=""#" & BattingLeadersReportLinkColorText & """ TEXT=""#" & BattingLeadersReportPageTextColorText & """>")
        PrintLine(FileNumber, "<CENTER><FONT FACE=""Tahoma"">")

        For loopValueL = 0 To DetailArraySpacing - 1 ' League array.

            ' ReDim without Preserve sets every slot back to Nothing. String concatenation treats
            ' Nothing as empty, so a category with fewer than 25 players still prints its
            ' remaining rows with only spacer cells.
            ReDim PrintArray(ReportSize, DetailArraySize)   ' Reset the array for every league.

            ' Detail Lines will go here, ordered by each category.
            ' This will come from different sql searches.

            DetailArrayOrderBy(0) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BABs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BABs DESC, BNam ASC"
            DetailArrayOrderBy(1) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRuns, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BRuns DESC, BNam ASC"
            DetailArrayOrderBy(2) = "SELECT BNam, BRBIs, B2Bs, B3Bs, BHRs, BHits, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BHits DESC, BNam ASC"
            ' Total bases here are BHits plus B2Bs, twice B3Bs and three times BHRs, as BHits
            ' counts every hit once. For example 100, 20, 5 and 10 give 100 + 20 + 10 + 30 = 160.
            DetailArrayOrderBy(3) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) AS BTB, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) DESC, BNam ASC"
            DetailArrayOrderBy(4) = "SELECT BNam, BHits, BRBIs, B3Bs, BHRs, B2Bs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY B2Bs DESC, BNam ASC"
            DetailArrayOrderBy(5) = "SELECT BNam, BHits, B2Bs, BRBIs, BHRs, B3Bs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY B3Bs DESC, BNam ASC"
            DetailArrayOrderBy(6) = "SELECT BNam, BHits, B2Bs, B3Bs, BRBIs, BHRs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BHRs DESC, BNam ASC"
            DetailArrayOrderBy(7) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRBIs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BRBIs DESC, BNam ASC"
            DetailArrayOrderBy(8) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BSBs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BSBs DESC, BNam ASC"
            DetailArrayOrderBy(9) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BBBs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BBBs DESC, BNam ASC"
            DetailArrayOrderBy(10) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BKs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BKs DESC, BNam ASC"
            ' Column 5 is selected as BLeague only to reserve a text slot named BAVE. The loop
            ' below overwrites it with the average from column 6. Only players with BABs plus BBBs
            ' of at least 505 are ranked.
            DetailArrayOrderBy(11) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BLeague AS BAVE, (BHits/BABs) AS BBA, BHits, BTmNam, BBBs, BLeague FROM Batting_Summary WHERE (BABs+BBBs) >= 505 AND BLeague = ? ORDER BY (BHits/BABs) DESC, BNam ASC"
            PrintLine(FileNumber, "<CENTER><H2>Batting Leaders For League " & LeagueArray(loopValueL) & "</H2></CENTER>")

            For loopValueR = 0 To ReportSize

                ' Update the status as to which part of the database file is being worked on.
                ProgressLabel.Text = "Creating League(" & LeagueArray(loopValueL) & ") Batting Leaders Part " & loopValueR & "..."
                ' Lets the per-category progress text show before the query blocks.
                Application.DoEvents()

                ' Variable used to hold our dataset when extracting data.
                StatsDataSet = New DataSet
                ' Set the Provider and LDM file and then select (SQL Statement)
                da = New OleDb.OleDbDataAdapter(DetailArrayOrderBy(loopValueR), _
                "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Data Source=" & StatStructures.mdbDir & ssnFile)
                ' OLE DB uses positional "?" markers, so the parameter name is ignored and this
                ' single value fills the one marker in the WHERE clause.
                da.SelectCommand.Parameters.AddWithValue("?", LeagueArray(loopValueL))
                Try
                    da.Fill(StatsDataSet)
                Catch ex As Exception
                    MsgBox("Error filling dataset from file " & StatStructures.mdbDir & ssnFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                    ' A category whose query fails is left out.
                    Continue For
                End Try

                LineCounter = 0
                ' Index 11 is the batting average report. Only the first 25 rows are reformatted,
                ' since no more are printed.
                If loopValueR = 11 Then
                    For loopValueRR = 0 To StatsDataSet.Tables(0).Rows.Count - 1
                        ' Format "#.000" drops the leading zero, so 150 hits in 500 at bats gives
                        ' 0.3 and prints as ".300". Column 5 holds text here, so the formatted
                        ' string can be stored in it.
                        StatsDataSet.Tables(0).Rows(loopValueRR)(5) = Format(CType(StatsDataSet.Tables(0).Rows(loopValueRR)(6).ToString, Double), "#.000")
                        LineCounter = LineCounter + 1
                        ' 25 rows is DetailArraySize + 1, the same cut-off used when the rows are
                        ' printed.
                        If LineCounter = DetailArraySize + 1 Then Exit For
                    Next
                End If

                LineCounter = 0

                ' We must fill the PrintArry(0, 0) = text and 0,1 Team and 0,2 perspective score

                ' We must do this for every league.
                For loopValueRR = 0 To StatsDataSet.Tables(0).Rows.Count - 1
                    ' The text colour picked here is stored inside the cell string. It follows
                    ' the background of the row the cell is written in below: its band (three
                    ' categories) and rank.
                    databool = ((loopValueR \ 3) + loopValueRR) Mod 2 = 0

                    'Put in some code to test if databool Not equals False
                    '   and format one color setting
                    'However if databool Nots equals True
                    '   then format the other color setting.
                    If databool = True Then
                        ' The team name becomes the link target, so a team named Hawks links to
                        ' "Hawks-Batting.html" in the same folder.
                        PrintArray(loopValueR, loopValueRR) = "<TD><FONT COLOR=""#" & BattingLeadersReportAltDataLineTextColorText & """>" & _
                        StatsDataSet.Tables(0).Rows(loopValueRR).Item("BNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & BattingLeadersReportAltDataLineTextColorText & """><A HREF=""" & _
                        StatsDataSet.Tables(0).Rows(loopValueRR).Item("BTmNam").ToString & "-Batting.html"">" & StatsDataSet.Tables(0).Rows(loopValueRR).Item("BTmNam").ToString & _
                    "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & BattingLeadersReportAltDataLineTextColorText & """>" & StatsDataSet.Tables(0).Rows(loopValueRR)(5).ToString & "</FONT></TD>"
                    Else
                        PrintArray(loopValueR, loopValueRR) = "<TD><FONT COLOR=""#" & BattingLeadersReportDataLineTextColorText & """>" & _
                        StatsDataSet.Tables(0).Rows(loopValueRR).Item("BNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & BattingLeadersReportDataLineTextColorText & """><A HREF=""" & _
                        StatsDataSet.Tables(0).Rows(loopValueRR).Item("BTmNam").ToString & "-Batting.html"">" & StatsDataSet.Tables(0).Rows(loopValueRR).Item("BTmNam").ToString & _
                    "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & BattingLeadersReportDataLineTextColorText & """>" & StatsDataSet.Tables(0).Rows(loopValueRR)(5).ToString & "</FONT></TD>"

                    End If
                    LineCounter = LineCounter + 1
                    ' Stops after 25 rows so PrintArray's second index never passes
                    ' DetailArraySize.
                    If LineCounter = DetailArraySize + 1 Then Exit For
                Next

                da.Dispose()            ' Clean when finished
                StatsDataSet.Dispose()  ' Clean when finished
            Next

            '*** Below we grab 3 reports at a time
            '*** and create a table to display them,
            '*** 4 rows of 3 reports across.
            offset1 = 0         'reset offset 1
            ' Starting from False means the first data row of every league's table gets the
            ' alternate shade.
            databool = False    ' Reset Databool so we start off with make shaded first.
            PrintLine(FileNumber, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")

            ' Place in Report Titles - 3 Across.
            For loopValueRR = 0 To 3
                ' Each category takes 3 cells, separated by 10 spacer cells, giving 3 + 10 + 3 +
                ' 10 + 3 = 29 columns. The title colspans and the spacer TDs in the data rows must
                ' stay in step.
                PrintLine(FileNumber, "<TR BGCOLOR=""#" & BattingLeadersReportTitleBackColorText & """><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & BattingLeadersReportTitleTextColorText & """>" & DetailArray(offset1) & _
                "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & BattingLeadersReportTitleTextColorText & """>" & DetailArray(offset1 + 1) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & BattingLeadersReportTitleTextColorText & """>" & DetailArray(offset1 + 2) & "</FONT></B></TD></TR>")

                ' Place in the results already made over in the detail Array (3 Across).
                For loopValueC = 0 To DetailArraySize
                    databool = Not databool
                    If databool = True Then
                        PrintLine(FileNumber, "<TR BGCOLOR=""#" & BattingLeadersReportAltDataLineBackColorText & """>" & PrintArray(offset1, loopValueC) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & PrintArray(offset1 + 1, loopValueC) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & PrintArray(offset1 + 2, loopValueC) & "</TR>")
                    Else
                        PrintLine(FileNumber, "<TR BGCOLOR=""#" & BattingLeadersReportDataLineBackColorText & """>" & PrintArray(offset1, loopValueC) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & PrintArray(offset1 + 1, loopValueC) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & PrintArray(offset1 + 2, loopValueC) & "</TR>")
                    End If
                Next
                offset1 = offset1 + 3 ' change the offset location to the next 3 reports
                ' Starts to re-do the rows of reports (3 across).
            Next
            'Closes the table used for the reports across the page.
            PrintLine(FileNumber, "</TABLE>")
            PrintLine(FileNumber, "<BR><BR>")
        Next


        PrintLine(FileNumber, "</FONT></CENTER>")
        PrintLine(FileNumber, "</BODY>")
        PrintLine(FileNumber, "</HTML>")
        FileClose(FileNumber)
    End Sub
#End Region


#Region " Other Save Assn Pitching Leaders "
    ''' <summary>
    ''' Writes PitchingLeaders.html with eight categories of up to 25 pitchers each. The queries
    ''' have no league filter, so every pitcher in Pitching_Summary is ranked together.
    ''' </summary>
    Private Sub DoAssnPitchingLeaders()
        ' 8 Reports 25 per page = 200 Players per session.
        ' One html page (PitchingLeaders.html).
        Dim databool As Boolean
        Dim da As OleDb.OleDbDataAdapter  ' Variable to hold our data adapter.
        Dim loopValueR As Integer
        Dim loopValueRR As Integer
        Dim DetailArraySize As Integer
        Dim ReportSize As Integer
        Dim DetailArray() As String
        Dim DetailArrayOrderBy() As String
        Dim FileNumber As Integer
        Dim LineCounter As Integer

        Dim PitchingLeadersReportPageBackColorText As String
        Dim PitchingLeadersReportPageTextColorText As String
        Dim PitchingLeadersReportTitleBackColorText As String
        Dim PitchingLeadersReportTitleTextColorText As String
        Dim PitchingLeadersReportDataLineBackColorText As String
        Dim PitchingLeadersReportDataLineTextColorText As String
        Dim PitchingLeadersReportAltDataLineBackColorText As String
        Dim PitchingLeadersReportAltDataLineTextColorText As String
        Dim PitchingLeadersReportLinkColorText As String

        ProgressLabel.Text = "Creating Pitching Leaders Report..."
        Application.DoEvents()

        PitchingLeadersReportPageBackColorText = GetColorAsText(PitchingLeadersReportPageBackColor)
        PitchingLeadersReportPageTextColorText = GetColorAsText(PitchingLeadersReportPageTextColor)
        PitchingLeadersReportTitleBackColorText = GetColorAsText(PitchingLeadersReportTitleBackColor)
        PitchingLeadersReportTitleTextColorText = GetColorAsText(PitchingLeadersReportTitleTextColor)
        PitchingLeadersReportDataLineBackColorText = GetColorAsText(PitchingLeadersReportDataLineBackColor)
        PitchingLeadersReportDataLineTextColorText = GetColorAsText(PitchingLeadersReportDataLineTextColor)
        PitchingLeadersReportAltDataLineBackColorText = GetColorAsText(PitchingLeadersReportAltDataLineBackColor)
        PitchingLeadersReportAltDataLineTextColorText = GetColorAsText(PitchingLeadersReportAltDataLineTextColor)
        PitchingLeadersReportLinkColorText = GetColorAsText(PitchingLeadersReportLinkColor)

        ' Set the databool variable to false to first make odd lines pop out backgroundwise then even lines.
        ' If we start with True it returns to an odd number and spits out even numbers for the odd lines
        ' and odd numbers for even lines not what we want to see, (just an extra tidbit I wanted to tell.
        databool = False

        LineCounter = 0 ' Line Counter used for filling up each report to 25 lines.

        FileNumber = 0  ' Set Filenumber equal to 0 and we can use this for filenumbering reports in html file.
        DetailArraySize = 24    ' 25 Detail lines per Report (Counting from 0)
        ReportSize = 7          ' 8 Reports (Counting from 0)

        ReDim DetailArray(15)
        ReDim DetailArrayOrderBy(15)

        ' Innings pitched are whole innings plus thirds. For example 200 and 2 thirds is 200.667,
        ' which "#####.0" prints as "200.7". Column 5 (PLeague) is overwritten with that text.
        DetailArrayOrderBy(0) = "SELECT PNam, PInns, P3rds, PHits, PGames, PLeague, (PInns+(P3rds/3)) AS PInnings, PTmNam FROM Pitching_Summary ORDER BY (PInns+(P3rds/3)) DESC, PNam ASC"
        DetailArrayOrderBy(1) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PWin, PTmNam FROM Pitching_Summary ORDER BY PWin DESC, PNam ASC"
        ' ERA is earned runs times 9 over innings, so 60 earned runs in 180 innings gives 3.00.
        ' Lowest comes first, and only pitchers with at least 163 innings qualify. Column 5
        ' (PThrows) receives the "###.00" text.
        DetailArrayOrderBy(2) = "SELECT PNam, PInns, P3rds, PLeague, PERuns, PThrows,((PERuns*9)/(PInns+(P3rds/3))) AS PERA, PTmNam FROM Pitching_Summary WHERE (PInns+(P3rds/3)) >= 163 ORDER BY ((PERuns*9)/(PInns+(P3rds/3))) ASC, PNam ASC"
        DetailArrayOrderBy(3) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSOs, PTmNam FROM Pitching_Summary ORDER BY PSOs DESC, PNam ASC"
        DetailArrayOrderBy(4) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSave, PTmNam FROM Pitching_Summary ORDER BY PSave DESC, PNam ASC"
        DetailArrayOrderBy(5) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PCGs, PTmNam FROM Pitching_Summary ORDER BY PCGs DESC, PNam ASC"
        DetailArrayOrderBy(6) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PShOs, PTmNam FROM Pitching_Summary ORDER BY PShOs DESC, PNam ASC"
        ' Opponents' average is hits over batters faced less walks and hit batters. For example
        ' 150 / (700 - 50 - 10) = 0.234, printed ".234". Lowest comes first, with a minimum of 325
        ' batters faced. Column 5 (PThrows) receives the "#.000" text.
        DetailArrayOrderBy(7) = "SELECT PNam, PBBs, PHB, PBF, PHits, PThrows, (PHits/(PBF-PBBs-PHB)) AS POBA, PTmNam FROM Pitching_Summary WHERE PBF >= 325 ORDER BY (PHits/(PBF-PBBs-PHB)) ASC, PNam ASC"

        DetailArray(0) = "Innings"
        DetailArray(1) = "Wins"
        DetailArray(2) = "ERA"
        DetailArray(3) = "Strike Outs"
        DetailArray(4) = "Saves"
        DetailArray(5) = "Complete Games"
        DetailArray(6) = "ShutOuts"
        DetailArray(7) = "Opponents Batting Average"

        databool = False        ' Sets Databool to false to make column shaded this way

        FileNumber = FreeFile()

        ' OpenMode.Output replaces any existing PitchingLeaders.html in StatStructures.webDir.
        FileOpen(FileNumber, StatStructures.webDir & "PitchingLeaders.html", OpenMode.Output, OpenAccess.Write)

        ' Start off our report with heading information.
        PrintLine(FileNumber, "<HTML>")
        PrintLine(FileNumber, "<HEAD><TITLE>Pitching Leaders</TITLE></HEAD>")

        PrintLine(FileNumber, "<BODY BGCOLOR=""#" & PitchingLeadersReportPageBackColorText & """ LINK=""#" & PitchingLeadersReportLinkColorText & """ VLINK=""#" & PitchingLeadersReportLinkColorText & """ TEXT=""#" & PitchingLeadersReportPageTextColorText & """>")
        PrintLine(FileNumber, "<CENTER><FONT FACE=""Tahoma"">")

        For loopValueR = 0 To ReportSize

            ProgressLabel.Text = "Creating Pitching Leaders Part " & loopValueR & "..."
            Application.DoEvents()

            ' Variable used to hold our dataset when extracting data.
            Dim StatsDataSet As New DataSet

            ' Set the Provider and LDM file and then select (SQL Statement)
            da = New OleDb.OleDbDataAdapter(DetailArrayOrderBy(loopValueR), _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & StatStructures.mdbDir & ssnFile)
            Try
                da.Fill(StatsDataSet)
            Catch ex As Exception
                MsgBox("Error filling dataset from file " & StatStructures.mdbDir & ssnFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                ' A category whose query fails is left out.
                Continue For
            End Try

            ' These branches follow query indexes 0, 2 and 7, the computed values. The other
            ' queries already hold their counting stat in column 5.
            If loopValueR = 0 Then
                LineCounter = 0
                For loopValueRR = 0 To StatsDataSet.Tables(0).Rows.Count - 1
                    StatsDataSet.Tables(0).Rows(loopValueRR)(5) = Format(CType(StatsDataSet.Tables(0).Rows(loopValueRR)(6).ToString, Double), "#####.0")
                    LineCounter = LineCounter + 1
                    If LineCounter = DetailArraySize + 1 Then Exit For
                Next
            ElseIf loopValueR = 2 Then
                LineCounter = 0
                For loopValueRR = 0 To StatsDataSet.Tables(0).Rows.Count - 1
                    StatsDataSet.Tables(0).Rows(loopValueRR)(5) = Format(CType(StatsDataSet.Tables(0).Rows(loopValueRR)(6).ToString, Double), "###.00")
                    LineCounter = LineCounter + 1
                    If LineCounter = DetailArraySize + 1 Then Exit For

                Next
            ElseIf loopValueR = 7 Then
                LineCounter = 0
                For loopValueRR = 0 To StatsDataSet.Tables(0).Rows.Count - 1
                    StatsDataSet.Tables(0).Rows(loopValueRR)(5) = Format(CType(StatsDataSet.Tables(0).Rows(loopValueRR)(6).ToString, Double), "#.000")
                    LineCounter = LineCounter + 1
                    If LineCounter = DetailArraySize + 1 Then Exit For
                Next
            End If

            ' Each category is written as its own half-width table.
            PrintLine(FileNumber, "<TABLE WIDTH=50% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
            PrintLine(FileNumber, "<TR BGCOLOR=""#" & PitchingLeadersReportTitleBackColorText & """><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & PitchingLeadersReportTitleTextColorText & """>" & DetailArray(loopValueR) & "</FONT></B></TD></TR>")

            LineCounter = 0

            For loopValueRR = 0 To StatsDataSet.Tables(0).Rows.Count - 1
                ' databool is not reset between categories, so after a full 25-row category the
                ' next one starts on the other shade.
                databool = Not databool ' flip the data bool setting to the opposite state True or False

                'Put in some code to test if databool Not equals False
                '   and format one color setting
                'However if databool Nots equals True
                '   then format the other color setting.
                If databool = True Then
                    ' The team name becomes the link target, so a team named Hawks links to
                    ' "Hawks-Pitching.html" in the same folder.
                    PrintLine(FileNumber, "<TR BGCOLOR=""#" & PitchingLeadersReportAltDataLineBackColorText & """><TD><FONT COLOR=""#" & PitchingLeadersReportAltDataLineTextColorText & """>" & StatsDataSet.Tables(0).Rows(loopValueRR).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & PitchingLeadersReportAltDataLineTextColorText & """><A HREF=""" & _
                    StatsDataSet.Tables(0).Rows(loopValueRR).Item("PTmNam").ToString & "-Pitching.html"">" & StatsDataSet.Tables(0).Rows(loopValueRR).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & PitchingLeadersReportAltDataLineTextColorText & """>" & StatsDataSet.Tables(0).Rows(loopValueRR)(5).ToString & "</FONT></TD></TR>")
                Else
                    PrintLine(FileNumber, "<TR BGCOLOR=""#" & PitchingLeadersReportDataLineBackColorText & """><TD><FONT COLOR=""#" & PitchingLeadersReportDataLineTextColorText & """>" & StatsDataSet.Tables(0).Rows(loopValueRR).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & PitchingLeadersReportDataLineTextColorText & """><A HREF=""" & _
                    StatsDataSet.Tables(0).Rows(loopValueRR).Item("PTmNam").ToString & "-Pitching.html"">" & StatsDataSet.Tables(0).Rows(loopValueRR).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & PitchingLeadersReportDataLineTextColorText & """>" & StatsDataSet.Tables(0).Rows(loopValueRR)(5).ToString & "</FONT></TD></TR>")
                End If

                LineCounter = LineCounter + 1
                ' Stops after 25 rows (DetailArraySize + 1).
                If LineCounter = DetailArraySize + 1 Then Exit For
            Next
            PrintLine(FileNumber, "<BR><BR>")
            da.Dispose()            ' Clean when finished
            StatsDataSet.Dispose()  ' Clean when finished
        Next
        PrintLine(FileNumber, "</TABLE>")
        PrintLine(FileNumber, "</FONT></CENTER>")
        PrintLine(FileNumber, "</BODY>")
        PrintLine(FileNumber, "</HTML>")

        FileClose(FileNumber)
    End Sub
#End Region


End Class
