' Writes two HTML pitching-leader pages from the Pitching_Summary table of the Jet database named
' by mdbDir and ssnFile, saving them into webDir. Both routines run the same eight ranked queries
' (innings, wins, ERA, strikeouts, saves, complete games, shutouts, opponents' batting average)
' and keep at most the top 25 rows of each. For innings, ERA and opponents' average, each routine
' overwrites column 5 with formatted text, so every category shows its statistic from column 5.
' DoAssnPitchingLeadersA writes one page for all pitchers, with three categories side by side.
' DoLeaguePitchingLeaders first reads the distinct leagues, then writes one table per category for
' each league, stacked down the page.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Imports ADODB
Imports ADOX

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds PitchingLeaders.html. It first collects the cells of every category into DataArray,
    ''' then prints them in three bands of three categories, because each printed row holds the same
    ''' rank from three different categories.
    ''' </summary>
    Private Sub DoAssnPitchingLeadersA()
        ProgressLabel.Text = "Creating Pitching Leaders Report..."
        ' DoEvents lets the label repaint, and lets other queued form events run, while the report
        ' is built on the UI thread.
        System.Windows.Forms.Application.DoEvents()

        Dim FileNum2 As Integer
        Dim ClubData As OleDbDataAdapter
        Dim ClubSet As DataSet
        Dim ConnStr As String
        Dim SQLArray() As String
        Dim HeadingArray() As String
        Dim Counter1 As Integer
        Dim Counter2 As Integer
        Dim NumOfPlayers As Integer

        Dim RecNum As Integer
        Dim rowCtr As Integer
        Dim colCtr As Integer
        Dim NumOfLines As Integer
        ' Indexed by category (0 to 8) and rank (0 to 24). Category 8 is never filled; it pads the
        ' third band, so its cells print empty.
        Dim DataArray(8, 24) As String
        Dim DataLineAlt As Boolean

        Dim PageBkColor As String
        Dim PageTextColor As String
        Dim TitleBkColor As String
        Dim TitleTextColor As String
        Dim DataLineBkColorA As String
        Dim DataLineTextColorA As String
        Dim DataLineBkColorB As String
        Dim DataLineTextColorB As String
        Dim LinkColor As String

        ' Each color string is written after a '#' in the BGCOLOR, TEXT, LINK and FONT COLOR
        ' attributes below.
        PageBkColor = GetColorAsText(PitchingLeadersReportPageBackColor)
        PageTextColor = GetColorAsText(PitchingLeadersReportPageTextColor)
        TitleBkColor = GetColorAsText(PitchingLeadersReportTitleBackColor)
        TitleTextColor = GetColorAsText(PitchingLeadersReportTitleTextColor)
        DataLineBkColorA = GetColorAsText(PitchingLeadersReportDataLineBackColor)
        DataLineTextColorA = GetColorAsText(PitchingLeadersReportDataLineTextColor)
        DataLineBkColorB = GetColorAsText(PitchingLeadersReportAltDataLineBackColor)
        DataLineTextColorB = GetColorAsText(PitchingLeadersReportAltDataLineTextColor)
        LinkColor = GetColorAsText(PitchingLeadersReportLinkColor)

        'set file numbers
        FileNum2 = 0

        ' Jet 4.0 provider; the database path is mdbDir and ssnFile joined as they stand.
        ConnStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile

        ' Eight categories are queried and at most 25 rows of each are kept, matching the rank
        ' bound of DataArray.
        NumOfLines = 8
        NumOfPlayers = 25
        ReDim SQLArray(15)
        ReDim HeadingArray(15)

        'fill sqlarray with sql statements
        SQLArray(0) = "SELECT PNam, PInns, P3rds, PHits, PGames, PLeague, (PInns+(P3rds/3)) AS PInnings, PTmNam FROM Pitching_Summary ORDER BY (PInns+(P3rds/3)) DESC, PNam ASC"
        ' Each query puts the statistic to show, or a column that is later overwritten with it, at
        ' index 5, with name and team under PNam and PTmNam; the cell builder relies on this
        ' layout. Ties at a rank fall back to name order.
        SQLArray(1) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PWin, PTmNam FROM Pitching_Summary ORDER BY PWin DESC, PNam ASC"
        ' ERA is earned runs times nine over innings, where P3rds counts thirds of an inning: 60
        ' earned runs over 180 innings and 0 thirds gives 60*9/180 = 3.0. Only pitchers with at
        ' least 163 innings qualify, and the lowest ERA ranks first.
        SQLArray(2) = "SELECT PNam, PInns, P3rds, PLeague, PERuns, PThrows,((PERuns*9)/(PInns+(P3rds/3))) AS PERA, PTmNam FROM Pitching_Summary WHERE (PInns+(P3rds/3)) >= 163 ORDER BY ((PERuns*9)/(PInns+(P3rds/3))) ASC, PNam ASC"
        SQLArray(3) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSOs, PTmNam FROM Pitching_Summary ORDER BY PSOs DESC, PNam ASC"
        SQLArray(4) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSave, PTmNam FROM Pitching_Summary ORDER BY PSave DESC, PNam ASC"
        SQLArray(5) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PCGs, PTmNam FROM Pitching_Summary ORDER BY PCGs DESC, PNam ASC"
        SQLArray(6) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PShOs, PTmNam FROM Pitching_Summary ORDER BY PShOs DESC, PNam ASC"
        ' Opponents' average divides hits by batters faced less walks and hit batsmen: 150 hits
        ' against 700 batters faced, 50 walks and 10 hit by pitch gives 150/640 = 0.234375. Only
        ' pitchers who faced at least 325 batters qualify, and the lowest ranks first.
        SQLArray(7) = "SELECT PNam, PBBs, PHB, PBF, PHits, PThrows, (PHits/(PBF-PBBs-PHB)) AS POBA, PTmNam FROM Pitching_Summary WHERE PBF >= 325 ORDER BY (PHits/(PBF-PBBs-PHB)) ASC, PNam ASC"

        HeadingArray(0) = "Innings"
        HeadingArray(1) = "Wins"
        HeadingArray(2) = "ERA"
        HeadingArray(3) = "Strike Outs"
        HeadingArray(4) = "Saves"
        HeadingArray(5) = "Complete Games"
        HeadingArray(6) = "ShutOuts"
        HeadingArray(7) = "Opponents Batting Average"
        ' The blank heading fills the unused ninth slot, so the third band still prints three
        ' title cells.
        HeadingArray(8) = " "

        ' Clearing every slot makes a category with fewer than 25 qualifiers, or whose query
        ' failed, print as empty cells.
        For Counter1 = 0 To NumOfPlayers - 1
            DataArray(0, Counter1) = ""
            DataArray(1, Counter1) = ""
            DataArray(2, Counter1) = ""
            DataArray(3, Counter1) = ""
            DataArray(4, Counter1) = ""
            DataArray(5, Counter1) = ""
            DataArray(6, Counter1) = ""
            DataArray(7, Counter1) = ""
            DataArray(8, Counter1) = ""
        Next Counter1

        'set line coloration
        DataLineAlt = False

        ' reset rows read counter.  This counter keeps track of how much we can read from a
        ' resultset at one time.  For a webpage, we can safely read 100 maximum
        RecNum = 0
        FileNum2 = FreeFile()
        ' OpenMode.Output creates the page or replaces any existing one.
        FileOpen(FileNum2, webDir & "PitchingLeaders.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(FileNum2, "<HTML>")
        PrintLine(FileNum2, "<HEAD><TITLE>Pitching Leaders</TITLE></HEAD>")
        PrintLine(FileNum2, "<BODY BGCOLOR=" & Chr(34) & "#" & PageBkColor & Chr(34) & " LINK=" & Chr(34) & "#" & LinkColor & Chr(34) & " VLINK=" & Chr(34) & "#" & LinkColor & Chr(34) & " TEXT=" & Chr(34) & "#" & PageTextColor & Chr(34) & ">")
        PrintLine(FileNum2, "<CENTER><FONT FACE=" & Chr(34) & "Tahoma" & Chr(34) & ">")

'create 8 selects for webpage because:
'     1.  Access can not handle the LIMIT clause of a mySQL statement and
'         the OleDbDataAdapter.fill method does not have one of its own
'     2.  We can only read approx 100 rows at time from access
        For Counter1 = 0 To NumOfLines - 1
            ProgressLabel.Text = "Creating Pitching Leaders Part " & Counter1 & "..."
            System.Windows.Forms.Application.DoEvents()
            'Fill ClubSet with all record from mySQL and ClubData
            ClubSet = New DataSet()
            ' Each category gets a fresh DataSet and adapter, and its rows land in table 0.
            ClubData = New OleDbDataAdapter(SQLArray(Counter1), ConnStr)
            Try
                ClubData.Fill(ClubSet)
            Catch sysExcept As System.Exception
                MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbNewLine & vbNewLine & sysExcept.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                ' A category whose query fails is left out.
                Continue For
            End Try
            'For Innings, change innings figure back to proper standards for processing
            If Counter1 = 0 Then
                RecNum = 0
                For Counter2 = 0 To ClubSet.Tables(0).Rows.Count - 1
                    ' PInnings (column 6) replaces the PLeague value in column 5, shown with one
                    ' decimal: 163 innings and 2 thirds is 163.667, shown as 163.7. Only the first
                    ' 25 rows are rewritten, since no more are shown.
                    ClubSet.Tables(0).Rows(Counter2).Item(5) = Format(CDbl(ClubSet.Tables(0).Rows(Counter2).Item(6).ToString), "#####.0")
                    RecNum = RecNum + 1
                    If RecNum = NumOfPlayers Then Exit For
                Next Counter2

            ElseIf Counter1 = 2 Then
                RecNum = 0
                For Counter2 = 0 To ClubSet.Tables(0).Rows.Count - 1
                    ' Column 5 here is PThrows, which is replaced by the ERA from column 6 with
                    ' two decimals. The # placeholders drop a leading zero, so an ERA of 0.5 shows
                    ' as .50.
                    ClubSet.Tables(0).Rows(Counter2).Item(5) = Format(CDbl(ClubSet.Tables(0).Rows(Counter2).Item(6).ToString), "###.00")
                    RecNum = RecNum + 1
                    If RecNum = NumOfPlayers Then Exit For
                Next Counter2

            ElseIf Counter1 = 7 Then
                RecNum = 0
                For Counter2 = 0 To ClubSet.Tables(0).Rows.Count - 1
                    ' Column 5 is again PThrows, replaced by the average from column 6 with three
                    ' decimals: 0.234375 shows as .234.
                    ClubSet.Tables(0).Rows(Counter2).Item(5) = Format(CDbl(ClubSet.Tables(0).Rows(Counter2).Item(6).ToString), "#.000")
                    RecNum = RecNum + 1
                    If RecNum = NumOfPlayers Then Exit For
                Next Counter2
            End If

            RecNum = 0
            For Counter2 = 0 To ClubSet.Tables(0).Rows.Count - 1
                ' The text colour is fixed here, when the cell text is built, to match the
                ' background of the row the cell is printed in: its pass (three categories) and
                ' rank, as the print loop shades them.
                DataLineAlt = ((Counter1 \ 3) + Counter2) Mod 2 = 0
                ' The print loop toggles its flag once per row, with 25 rows per band, so band p,
                ' rank r is toggle number p*25+r+1. Because 25 is odd, the flag is True exactly
                ' when p+r is even, and the formula above relies on NumOfPlayers staying odd. For
                ' Saves (category 4) at rank 0: 4\3 = 1 and 1+0 is odd, so colors A are used.
                If DataLineAlt = True Then
                    ' Each entry is three cells: the name, the team linked to that team's
                    ' -Pitching.html page, and the right-aligned statistic from column 5.
                    DataArray(Counter1, Counter2) = "<TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorB & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter2).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorB & Chr(34) & "><A HREF=" & Chr(34) & ClubSet.Tables(0).Rows(Counter2).Item("PTmNam").ToString & "-Pitching.html" & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter2).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorB & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter2).Item(5).ToString & "</FONT></TD>"
                Else
                    DataArray(Counter1, Counter2) = "<TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorA & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter2).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorA & Chr(34) & "><A HREF=" & Chr(34) & ClubSet.Tables(0).Rows(Counter2).Item("PTmNam").ToString & "-Pitching.html" & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter2).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorA & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter2).Item(5).ToString & "</FONT></TD>"
                End If
                RecNum = RecNum + 1
                ' Stopping after 25 rows keeps the rank index within DataArray's bound.
                If RecNum = NumOfPlayers Then Exit For
            Next Counter2
            ClubData.Dispose()
            ClubSet.Dispose()
        Next      'done passing through database 'NumOfTeams'# of times

        ' rowCtr is the first category of the current band and advances by three, so the bands
        ' cover categories 0-2, 3-5 and 6-8. DataLineAlt starts False here, as the text-color
        ' formula assumes.
        RowCtr = 0
        DataLineAlt = False
        ' Each data row is 29 cells: three 3-cell entries with ten spacer cells between them. The
        ' title row matches this with COLSPAN 3, 10, 3, 10, 3.
        PrintLine(FileNum2, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
        For Counter2 = 0 To 2
            PrintLine(FileNum2, "<TR BGCOLOR=" & Chr(34) & "#" & TitleBkColor & Chr(34) & "><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=" & Chr(34) & "#" & TitleTextColor & Chr(34) & ">" & HeadingArray(rowCtr) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=" & Chr(34) & "#" & TitleTextColor & Chr(34) & ">" & HeadingArray(rowCtr + 1) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=" & Chr(34) & "#" & TitleTextColor & Chr(34) & ">" & HeadingArray(rowCtr + 2) & "</FONT></B></TD></TR>")
            ' All 25 ranks print in every band, empty entries included, so each band has the same
            ' height.
            For colCtr = 0 To NumOfPlayers - 1
                ' The flag is toggled before use, so the first data row gets colors B; the
                ' cell-color formula above depends on this order.
                DataLineAlt = Not DataLineAlt
                If DataLineAlt = True Then
                    PrintLine(FileNum2, "<TR BGCOLOR=" & Chr(34) & "#" & DataLineBkColorB & Chr(34) & ">" & DataArray(rowCtr, colCtr) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & DataArray(rowCtr + 1, colCtr) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & DataArray(rowCtr + 2, colCtr) & "</TR>")
                Else
                    PrintLine(FileNum2, "<TR BGCOLOR=" & Chr(34) & "#" & DataLineBkColorA & Chr(34) & ">" & DataArray(rowCtr, colCtr) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & DataArray(rowCtr + 1, colCtr) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & DataArray(rowCtr + 2, colCtr) & "</TR>")
                End If
            Next colCtr
            rowCtr = rowCtr + 3
        Next Counter2
        PrintLine(FileNum2, "</TABLE>")
        PrintLine(FileNum2, "</FONT></CENTER>")
        PrintLine(FileNum2, "</BODY>")
        PrintLine(FileNum2, "</HTML>")

        FileClose(FileNum2)
    End Sub

    ''' <summary>
    ''' Builds LeaguePitchingLeaders.html with one section per league: a heading followed by the
    ''' eight categories as narrow tables, each printed straight from its query result rather than
    ''' buffered.
    ''' </summary>
    Private Sub DoLeaguePitchingLeaders()
        ProgressLabel.Text = "Creating League Pitching Leaders Report..."
        System.Windows.Forms.Application.DoEvents()

        Dim FileNum2 As Integer
        Dim ClubData As OleDbDataAdapter
        Dim ClubSet As DataSet
        Dim ConnStr As String
        Dim SQLArray() As String
        Dim HeadingArray() As String
        Dim Counter1 As Integer
        Dim Counter2 As Integer
        Dim Counter3 As Integer
        Dim NumOfLeagues As Integer
        Dim RecNum As Integer
        Dim Leagues() As String
        Dim NumOfLines As Integer
        Dim NumOfPlayers As Integer
        Dim DataLineAlt As Boolean
        Dim PageBkColor As String
        Dim PageTextColor As String
        Dim TitleBkColor As String
        Dim TitleTextColor As String
        Dim DataLineBkColorA As String
        Dim DataLineTextColorA As String
        Dim DataLineBkColorB As String
        Dim DataLineTextColorB As String
        Dim LinkColor As String

        PageBkColor = GetColorAsText(PitchingLeadersReportPageBackColor)
        PageTextColor = GetColorAsText(PitchingLeadersReportPageTextColor)
        TitleBkColor = GetColorAsText(PitchingLeadersReportTitleBackColor)
        TitleTextColor = GetColorAsText(PitchingLeadersReportTitleTextColor)
        DataLineBkColorA = GetColorAsText(PitchingLeadersReportDataLineBackColor)
        DataLineTextColorA = GetColorAsText(PitchingLeadersReportDataLineTextColor)
        DataLineBkColorB = GetColorAsText(PitchingLeadersReportAltDataLineBackColor)
        DataLineTextColorB = GetColorAsText(PitchingLeadersReportAltDataLineTextColor)
        LinkColor = GetColorAsText(PitchingLeadersReportLinkColor)

        'set file numbers
        FileNum2 = 0

        ConnStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile

        NumOfLines = 8
        NumOfPlayers = 25
        ReDim SQLArray(15)
        ReDim HeadingArray(15)
        ReDim Leagues(0)
        ClubSet = New DataSet
        ' The league list comes from the distinct PLeague values. The result table is mapped to
        ' the name Pitching_Summary so the code below can look it up by that name.
        ClubData = New OleDbDataAdapter("SELECT DISTINCT PLeague FROM Pitching_Summary", ConnStr)
        ClubData.TableMappings.Add("Table", "Pitching_Summary")
        Try
            ClubData.Fill(ClubSet)
        Catch sysExcept As System.Exception
            MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbNewLine & vbNewLine & sysExcept.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            ' Without the league list no page is written.
            Exit Sub
        End Try

        'fill leagues array with league values
        NumOfLeagues = 0
        For Counter1 = 0 To ClubSet.Tables("Pitching_Summary").Rows.Count - 1
            ' Skips empty league values, the value Z and a single space. DBNull.ToString gives an
            ' empty string, so null leagues are skipped too. The plain And does not short-circuit,
            ' so every comparison runs for each row.
            If ClubSet.Tables("Pitching_Summary").Rows(Counter1).Item(0).ToString <> Nothing And ClubSet.Tables("Pitching_Summary").Rows(Counter1).Item(0).ToString <> "Z" AndAlso ClubSet.Tables("Pitching_Summary").Rows(Counter1).Item(0).ToString <> " " Then
                ' The array grows by one slot per kept league. If none qualify, Leagues keeps its
                ' single unused slot and the loop below writes no league sections.
                ReDim Preserve Leagues(NumOfLeagues)
                Leagues(NumOfLeagues) = ClubSet.Tables("Pitching_Summary").Rows(Counter1).Item(0).ToString
                NumOfLeagues = NumOfLeagues + 1
            End If
        Next Counter1

        'close db connections
        ClubSet.Dispose()
        ClubData.Dispose()

        HeadingArray(0) = "Innings"
        HeadingArray(1) = "Wins"
        HeadingArray(2) = "ERA"
        HeadingArray(3) = "Strike Outs"
        HeadingArray(4) = "Saves"
        HeadingArray(5) = "Complete Games"
        HeadingArray(6) = "ShutOuts"
        HeadingArray(7) = "Opponents Batting Average"

        'set line coloration
        DataLineAlt = False

        ' reset rows read counter.  This counter keeps track of how much we can read from a
        ' resultset at one time.  For a webpage, we can safely read 100 maximum
        RecNum = 0
        FileNum2 = FreeFile()
        ' OpenMode.Output creates the page or replaces any existing one.
        FileOpen(FileNum2, webDir & "LeaguePitchingLeaders.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(FileNum2, "<HTML>")
        PrintLine(FileNum2, "<HEAD><TITLE>League Pitching Leaders</TITLE></HEAD>")
        PrintLine(FileNum2, "<BODY BGCOLOR=" & Chr(34) & "#" & PageBkColor & Chr(34) & " LINK=" & Chr(34) & "#" & LinkColor & Chr(34) & " VLINK=" & Chr(34) & "#" & LinkColor & Chr(34) & " TEXT=" & Chr(34) & "#" & PageTextColor & Chr(34) & ">")
        PrintLine(FileNum2, "<CENTER><FONT FACE=" & Chr(34) & "Tahoma" & Chr(34) & ">")

        'create 8 selects for webpage because:
        '     1.  Access can not handle the LIMIT clause of a mySQL statement and
        '         the OleDbDataAdapter.fill method does not have one of its own
        '     2.  We can only read approx 100 rows at time from access
        For Counter1 = 0 To NumOfLeagues - 1
            'fill sqlarray with sql statements
            SQLArray(0) = "SELECT PNam, PInns, P3rds, PHits, PGames, PLeague, (PInns+(P3rds/3)) AS PInnings, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY (PInns+(P3rds/3)) DESC, PNam ASC"
            SQLArray(1) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PWin, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PWin DESC, PNam ASC"
            ' Each query has one ? placeholder. OleDb binds parameters by position, so the name
            ' passed to AddWithValue is not matched against the SQL. The query text is the same
            ' for every league; only the parameter changes.
            SQLArray(2) = "SELECT PNam, PInns, P3rds, PLeague, PERuns, PThrows,((PERuns*9)/(PInns+(P3rds/3))) AS PERA, PTmNam FROM Pitching_Summary WHERE (PInns+(P3rds/3)) >= 163 AND PLeague = ? ORDER BY ((PERuns*9)/(PInns+(P3rds/3))) ASC, PNam ASC"
            SQLArray(3) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSOs, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PSOs DESC, PNam ASC"
            SQLArray(4) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSave, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PSave DESC, PNam ASC"
            SQLArray(5) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PCGs, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PCGs DESC, PNam ASC"
            SQLArray(6) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PShOs, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PShOs DESC, PNam ASC"
            ' PLeague is added here at index 8, which leaves PThrows at 5 and POBA at 6, so the
            ' same rewrite of column 5 applies.
            SQLArray(7) = "SELECT PNam, PBBs, PHB, PBF, PHits, PThrows, (PHits/(PBF-PBBs-PHB)) AS POBA, PTmNam, PLeague FROM Pitching_Summary WHERE PBF >= 325 AND PLeague = ? ORDER BY (PHits/(PBF-PBBs-PHB)) ASC, PNam ASC"

            ' Each league's section opens with its own heading.
            PrintLine(FileNum2, "<CENTER><H2>Pitching Leaders For League " & Leagues(Counter1) & "</H2></CENTER>")

            For Counter2 = 0 To NumOfLines - 1
                ProgressLabel.Text = "Creating League(" & Leagues(Counter1) & ") Pitching Leaders Part " & Counter2 & "..."
                System.Windows.Forms.Application.DoEvents()
                'Fill ClubSet with all record from mySQL and ClubData
                ClubSet = New DataSet()
                ClubData = New OleDbDataAdapter(SQLArray(Counter2), ConnStr)
                ' Supplies the current league for the query's single placeholder.
                ClubData.SelectCommand.Parameters.AddWithValue("PLeague", Leagues(Counter1))
                Try
                    ClubData.Fill(ClubSet)
                Catch sysExcept As System.Exception
                    MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbNewLine & vbNewLine & sysExcept.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                    ' A category whose query fails is left out.
                    Continue For
                End Try
                'For Innings, change innings figure back to proper standards for processing
                If Counter2 = 0 Then
                    ' The same column 5 rewrites as on the all-pitchers page are applied to the
                    ' first 25 rows of this league's result.
                    RecNum = 0
                    For Counter3 = 0 To ClubSet.Tables(0).Rows.Count - 1
                        ClubSet.Tables(0).Rows(Counter3).Item(5) = Format(CDbl(ClubSet.Tables(0).Rows(Counter3).Item(6).ToString), "#####.0")
                        RecNum = RecNum + 1
                        If RecNum = NumOfPlayers Then Exit For
                    Next Counter3

                ElseIf Counter2 = 2 Then
                    RecNum = 0
                    For Counter3 = 0 To ClubSet.Tables(0).Rows.Count - 1
                        ClubSet.Tables(0).Rows(Counter3).Item(5) = Format(CDbl(ClubSet.Tables(0).Rows(Counter3).Item(6).ToString), "###.00")
                        RecNum = RecNum + 1
                        If RecNum = NumOfPlayers Then Exit For
                    Next Counter3

                ElseIf Counter2 = 7 Then
                    RecNum = 0
                    For Counter3 = 0 To ClubSet.Tables(0).Rows.Count - 1
                        ClubSet.Tables(0).Rows(Counter3).Item(5) = Format(CDbl(ClubSet.Tables(0).Rows(Counter3).Item(6).ToString), "#.000")
                        RecNum = RecNum + 1
                        If RecNum = NumOfPlayers Then Exit For
                    Next Counter3
                End If

                ' One half-width table per category, with a three-column title row.
                PrintLine(FileNum2, "<TABLE WIDTH=50% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
                PrintLine(FileNum2, "<TR BGCOLOR=" & Chr(34) & "#" & TitleBkColor & Chr(34) & "><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=" & Chr(34) & "#" & TitleTextColor & Chr(34) & ">" & HeadingArray(Counter2) & "</FONT></B></TD></TR>")

                RecNum = 0
                For Counter3 = 0 To ClubSet.Tables(0).Rows.Count - 1
                    ' DataLineAlt is never reset between tables or leagues, so shading alternates
                    ' without a break down the whole page and a table may start with either color.
                    ' Text and background both come from the same flag, so each row's pair always
                    ' matches.
                    DataLineAlt = Not DataLineAlt
                    If DataLineAlt = True Then
                        PrintLine(FileNum2, "<TR BGCOLOR=" & Chr(34) & "#" & DataLineBkColorB & Chr(34) & "><TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorB & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter3).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorB & Chr(34) & "><A HREF=" & Chr(34) & ClubSet.Tables(0).Rows(Counter3).Item("PTmNam").ToString & "-Pitching.html" & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter3).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorB & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter3).Item(5).ToString & "</FONT></TD></TR>")
                    Else
                        PrintLine(FileNum2, "<TR BGCOLOR=" & Chr(34) & "#" & DataLineBkColorA & Chr(34) & "><TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorA & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter3).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorA & Chr(34) & "><A HREF=" & Chr(34) & ClubSet.Tables(0).Rows(Counter3).Item("PTmNam").ToString & "-Pitching.html" & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter3).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=" & Chr(34) & "#" & DataLineTextColorA & Chr(34) & ">" & ClubSet.Tables(0).Rows(Counter3).Item(5).ToString & "</FONT></TD></TR>")
                    End If
                    RecNum = RecNum + 1
                    ' At most 25 ranked rows are printed per category and league.
                    If RecNum = NumOfPlayers Then Exit For
                Next Counter3
                PrintLine(FileNum2, "<BR><BR>")
                ClubData.Dispose()
                ClubSet.Dispose()
                PrintLine(FileNum2, "</TABLE>")
                'done passing through database 'NumOfTeams'# of times
                'prepare for new team loop
            Next Counter2
            ' Extra spacing separates one league's section from the next.
            PrintLine(FileNum2, "<BR><BR>")
        Next Counter1

        PrintLine(FileNum2, "</FONT></CENTER>")
        PrintLine(FileNum2, "</BODY>")
        PrintLine(FileNum2, "</HTML>")

        FileClose(FileNum2)
    End Sub

End Class
