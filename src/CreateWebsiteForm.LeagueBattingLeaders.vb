' Builds one HTML page, LeagueBattingLeaders.html in the web directory, listing batting leaders
' for each league in the season database. It first reads the distinct league codes from
' Batting_Summary and drops blank, single-space and "Z" codes. For each remaining league it runs
' twelve parameterized category queries and writes each result as a three-column table of player,
' team link and stat value, capped at 25 rows. Page colors come from the report color settings,
' and row shading alternates continuously across all tables. ProgressLabel is updated and DoEvents
' called so the form repaints during the long run.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region " Backgrounds and fonts "

#End Region

#Region " Control Declarations "

#End Region

#Region " Create Page Procedures "

    ''' <summary>
    ''' Needs ssnFile, StatStructures.mdbDir and StatStructures.webDir set beforehand. If the league
    ''' query fails, the method returns before any file is opened.
    ''' </summary>
    Private Sub DoLeagueBattingLeaders()

        ' Do League Batting Leaders

        ProgressLabel.Text = "Creating League Batting Leaders Report..."
        ' Lets the label repaint before the blocking database work starts.
        Application.DoEvents()

#Region " Define Variables "

        Dim daBatting As OleDbDataAdapter
        Dim daBattingPitching As OleDbDataAdapter

        Dim LinesShaded As Boolean
        Dim rowcnt, colcnt As Integer

        Dim lg As Integer

#End Region

#Region " Define background/text colors "

        Dim BackgroundColor As String
        Dim TextColor As String
        Dim TitleBackgroundColor As String
        Dim TitleTextColor As String
        Dim DataLineBackgroundColor As String
        Dim DataLineTextColor As String
        Dim AltDataLineBackgroundColor As String
        Dim AltDataLineTextColor As String
        Dim LinkColor As String

        ' Each converted value is written right after a "#" in BGCOLOR, TEXT, LINK or FONT COLOR
        ' attributes.
        BackgroundColor = GetColorAsText(BattingLeadersReportPageBackColor)
        TextColor = GetColorAsText(BattingLeadersReportPageTextColor)
        TitleBackgroundColor = GetColorAsText(BattingLeadersReportTitleBackColor)
        TitleTextColor = GetColorAsText(BattingLeadersReportTitleTextColor)
        DataLineBackgroundColor = GetColorAsText(BattingLeadersReportDataLineBackColor)
        DataLineTextColor = GetColorAsText(BattingLeadersReportDataLineTextColor)
        AltDataLineBackgroundColor = GetColorAsText(BattingLeadersReportAltDataLineBackColor)
        AltDataLineTextColor = GetColorAsText(BattingLeadersReportAltDataLineTextColor)
        LinkColor = GetColorAsText(BattingLeadersReportLinkColor)

#End Region

        Dim lg_ary() As String

        Dim batheadings_ary() As String
        Dim batsql_cnt As Integer
        Dim batsql_ary() As String
        Dim ds_cnt As Integer

        Dim datasource As String
    
        Dim filecnt As Integer = 0

        ' The path is a plain concatenation with no separator added, so mdbDir must end with one.
        datasource = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & StatStructures.mdbDir & ssnFile

        ' Only indexes 0 to 11 of the 16-slot arrays are used. ds_cnt caps how many rows each
        ' category table shows.
        batsql_cnt = 12
        ds_cnt = 25
        ReDim batsql_ary(15)
        ReDim batheadings_ary(15)
        ' Starts with one slot; ReDim Preserve grows it per accepted league. With no leagues, lg
        ' stays 0 and only the empty page frame is written.
        ReDim lg_ary(0)

#Region " Create Batting Leaders by League Report "

        Dim DTUS As New DataSet
        daBattingPitching = New OleDbDataAdapter("SELECT DISTINCT BLeague " & _
                                                 "FROM Batting_Summary", _
                                                 datasource)
        ' Maps the default "Table" name so the result can be read by name below.
        daBattingPitching.TableMappings.Add("Table", "Batting_Summary")
        Try
            daBattingPitching.Fill(DTUS)
        Catch myException As Exception
            MsgBox("Error filling dataset from file " & StatStructures.mdbDir & ssnFile & _
                   vbCrLf & vbCrLf & myException.Message, MsgBoxStyle.Critical, _
                   "DALTETEC Database")
            ' Without the league list no page is written.
            Exit Sub
        End Try

        lg = 0

        For rowcnt = 0 To DTUS.Tables("Batting_Summary").Rows.Count - 1
            ' Comparing a string to Nothing in VB treats Nothing as "", so empty and DBNull codes
            ' (DBNull.ToString gives "") are skipped along with "Z" and " ".
            If DTUS.Tables("Batting_Summary").Rows(rowcnt).Item(0).ToString <> Nothing And _
                DTUS.Tables("Batting_Summary").Rows(rowcnt).Item(0).ToString <> "Z" AndAlso _
                DTUS.Tables("Batting_Summary").Rows(rowcnt).Item(0).ToString <> " " Then
                ' Grows the array by exactly one per kept league, so lg ends equal to the league
                ' count.
                ReDim Preserve lg_ary(lg)
                lg_ary(lg) = DTUS.Tables("Batting_Summary").Rows(rowcnt).Item(0).ToString
                lg = lg + 1
            End If
        Next
        DTUS.Dispose()
        daBattingPitching.Dispose()

        ' Headings share their index with batsql_ary, so the two lists must stay in the same
        ' order.
        batheadings_ary(0) = "At Bats"
        batheadings_ary(1) = "Runs"
        batheadings_ary(2) = "Hits"
        batheadings_ary(3) = "Total Bases"
        batheadings_ary(4) = "Doubles"
        batheadings_ary(5) = "Triples"
        batheadings_ary(6) = "Home Runs"
        batheadings_ary(7) = "RBI's"
        batheadings_ary(8) = "Stolen Bases"
        batheadings_ary(9) = "Walks"
        batheadings_ary(10) = "Strikeouts"
        batheadings_ary(11) = "Batting Average"

        ' Not reset per table, so each table's shading continues from the previous table's last
        ' row.
        LinesShaded = False
        colcnt = 0

        ' Output mode overwrites any existing page of the same name.
        filecnt = FreeFile()
        FileOpen(filecnt, StatStructures.webDir & "LeagueBattingLeaders.html", OpenMode.Output, OpenAccess.Write)

        PrintLine(filecnt, "<HTML>")

        PrintLine(filecnt, "<HEAD><TITLE>League Batting Leaders</TITLE></HEAD>")

        PrintLine(filecnt, "<BODY BGCOLOR=""#" & BackgroundColor & """ LINK=""#" & LinkColor & """ VLINK=""#" & LinkColor & """ TEXT=""#" & TextColor & """>")

        PrintLine(filecnt, "<CENTER><FONT FACE=""Tahoma"">")

        For lgcurrcnt = 0 To (lg - 1)
            ' Every query puts the ranked stat in the sixth column (index 5), which is what the
            ' row writer prints. Ties are broken by player name ascending. The "?" placeholder is
            ' filled with the current league code.
            batsql_ary(0) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BABs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BABs DESC, BNam ASC"
            batsql_ary(1) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRuns, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BRuns DESC, BNam ASC"
            batsql_ary(2) = "SELECT BNam, BRBIs, B2Bs, B3Bs, BHRs, BHits, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BHits DESC, BNam ASC"
            ' Total bases are hits plus one extra base per double, two per triple and three per
            ' homer. For example, 10 hits with 2 doubles, 1 triple and 1 HR give 10+2+2+3 = 17.
            batsql_ary(3) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) AS BTB, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) DESC, BNam ASC"
            batsql_ary(4) = "SELECT BNam, BHits, BRBIs, B3Bs, BHRs, B2Bs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY B2Bs DESC, BNam ASC"
            batsql_ary(5) = "SELECT BNam, BHits, B2Bs, BRBIs, BHRs, B3Bs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY B3Bs DESC, BNam ASC"
            batsql_ary(6) = "SELECT BNam, BHits, B2Bs, B3Bs, BRBIs, BHRs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BHRs DESC, BNam ASC"
            batsql_ary(7) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRBIs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BRBIs DESC, BNam ASC"
            batsql_ary(8) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BSBs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BSBs DESC, BNam ASC"
            batsql_ary(9) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BBBs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BBBs DESC, BNam ASC"
            batsql_ary(10) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BKs, BTmNam, BLeague FROM Batting_Summary WHERE BLeague = ? ORDER BY BKs DESC, BNam ASC"
            ' Only batters with at-bats plus walks of 505 or more qualify. BLeague is selected as
            ' BAVE so that index 5 is a text column that can later hold the formatted average
            ' computed in BBA (index 6).
            batsql_ary(11) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BLeague AS BAVE, (BHits/BABs) AS BBA, BHits, BTmNam, BBBs, BLeague FROM Batting_Summary WHERE (BABs+BBBs) >= 505 AND BLeague = ? ORDER BY (BHits/BABs) DESC, BNam ASC"

            ' One heading per league, followed by all twelve category tables.
            PrintLine(filecnt, "<CENTER><H2>Batting Leaders For League " & lg_ary(lgcurrcnt) & "</H2></CENTER>")

            For batsqlcnt = 0 To (batsql_cnt - 1)
                ' The part number shown is zero-based, 0 to 11.
                ProgressLabel.Text = "Creating League(" & lg_ary(lgcurrcnt) & ") Batting Leaders Part " & batsqlcnt & "..."
                Application.DoEvents()

                Dim DataTable As New DataSet
                ' Each category gets its own adapter. Fill opens and closes the connection itself.
                daBatting = New OleDbDataAdapter(batsql_ary(batsqlcnt), datasource)
                ' OleDb binds parameters by position, so the "?" name does not matter; this value
                ' fills the single placeholder.
                daBatting.SelectCommand.Parameters.AddWithValue("?", lg_ary(lgcurrcnt))
                Try
                    daBatting.Fill(DataTable)
                Catch myException As Exception
                    MsgBox("Error filling dataset from file " & StatStructures.mdbDir & ssnFile & _
                           vbCrLf & vbCrLf & myException.Message, MsgBoxStyle.Critical, _
                           "DALTETEC Database")
                    ' A category whose query fails is left out.
                    Continue For
                End Try

                colcnt = 0

                ' Only the batting average category is reformatted, and only the first ds_cnt
                ' rows, since no more are printed.
                If batsqlcnt = 11 Then
                    For dsrow = 0 To (DataTable.Tables(0).Rows.Count - 1)
                        ' "#.000" rounds to three places with no leading zero, so 0.3125 becomes
                        ' ".313". That text replaces the BAVE column printed below.
                        DataTable.Tables(0).Rows(dsrow)(5) = Format(CDbl(DataTable.Tables(0).Rows(dsrow)(6).ToString), "#.000")
                        colcnt = colcnt + 1
                        If colcnt = ds_cnt Then
                            Exit For
                        End If
                    Next
                End If

                ' Each category gets its own table with a title row spanning all three columns.
                PrintLine(filecnt, "<TABLE WIDTH=50% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")

                PrintLine(filecnt, "<TR BGCOLOR=""#" & TitleBackgroundColor & """><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & _
                          TitleTextColor & """>" & _
                          batheadings_ary(batsqlcnt) & "</FONT></B></TD></TR>")

                colcnt = 0
                For dsrow = 0 To (DataTable.Tables(0).Rows.Count - 1)
                    ' Toggling before writing means the very first data row on the page uses the
                    ' alternate colors.
                    LinesShaded = Not (LinesShaded)
                    If LinesShaded Then
                        ' The team name links to "<team>-Batting.html", relative to this page's
                        ' folder.
                        PrintLine(filecnt, "<TR BGCOLOR=""#" & AltDataLineBackgroundColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """>" & DataTable.Tables(0).Rows(dsrow)("BNam").ToString & _
                                  "</FONT></TD><TD><FONT COLOR=""#" & AltDataLineTextColor & """><A HREF=""" & DataTable.Tables(0).Rows(dsrow)("BTmNam").ToString & _
                                  "-Batting.html"">" & DataTable.Tables(0).Rows(dsrow)("BTmNam").ToString & _
                                  "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & _
                                  AltDataLineTextColor & """>" & _
                                  DataTable.Tables(0).Rows(dsrow)(5).ToString & _
                                  "</FONT></TD></TR>")
                    Else
                        PrintLine(filecnt, "<TR BGCOLOR=""#" & DataLineBackgroundColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """>" & DataTable.Tables(0).Rows(dsrow)("BNam").ToString & _
                                  "</FONT></TD><TD><FONT COLOR=""#" & DataLineTextColor & """><A HREF=""" & DataTable.Tables(0).Rows(dsrow)("BTmNam").ToString & _
                                  "-Batting.html"">" & DataTable.Tables(0).Rows(dsrow)("BTmNam").ToString & _
                                  "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & _
                                  DataTable.Tables(0).Rows(dsrow)(5).ToString & _
                                  "</FONT></TD></TR>")
                    End If
                    ' Stops after ds_cnt (25) rows even if the query returned more.
                    colcnt = colcnt + 1
                    If colcnt = ds_cnt Then
                        Exit For
                    End If
                Next

                PrintLine(filecnt, "<BR><BR>")

                ' Releases the per-category adapter and dataset before the next query.
                daBatting.Dispose()
                DataTable.Dispose()

                PrintLine(filecnt, "</TABLE>")

            Next

            ' Spacing between one league's block and the next.
            PrintLine(filecnt, "<BR><BR>")

        Next

        ' Closes the tags opened before the league loop.
        PrintLine(filecnt, "</FONT></CENTER>")
        PrintLine(filecnt, "</BODY>")
        PrintLine(filecnt, "</HTML>")

        ' Closing the file number flushes the page to disk and frees the number from FreeFile.
        FileClose(filecnt)

#End Region

    End Sub

#End Region

End Class
