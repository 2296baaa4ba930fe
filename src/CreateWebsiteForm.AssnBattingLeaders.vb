' Builds the league batting leaders web page, BattingLeaders.html in webDir, from the
' Batting_Summary table of the season database at mdbDir & ssnFile. Both routines run the same
' twelve queries, one per statistic, each sorted by that statistic descending with the player name
' as tie-break. Each shows at most the top 25 rows of a category as player, team link and value.
' DoAssnBattingLeaders prints each category as its own table while it reads; DoAssnBattingLeadersA
' first stores every row's cells in a category-by-rank grid and then prints four bands of three
' categories side by side. Both overwrite the same file, so whichever routine runs last decides
' the page.
Option Explicit On 

Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Data
Imports Microsoft.Win32
Imports AlreVan.StatStructures
Imports System.Data.OleDb

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the categories as stacked tables, one under the other, each with a title row and up
    ''' to MaxRecords ranked rows; reading and printing are interleaved per category.
    ''' </summary>
    Private Sub DoAssnBattingLeaders()
        ProgressLabel.Text = "Creating Batting Leaders Report..."
        System.Windows.Forms.Application.DoEvents()

        Dim altBack As String
        Dim altText As String
        Dim lineText As String
        Dim lineBack As String
        Dim linkColor As String

        ' Colors are read once, before any query runs, and written after a '#' as HTML color
        ' values.
        Dim PageBColor As String = GetColorAsText(BattingLeadersReportPageBackColor)
        Dim PageTColor As String = GetColorAsText(BattingLeadersReportPageTextColor)
        Dim TitleBColor As String = GetColorAsText(BattingLeadersReportTitleBackColor)
        Dim TitleTColor As String = GetColorAsText(BattingLeadersReportTitleTextColor)
        lineBack = GetColorAsText(BattingLeadersReportDataLineBackColor)
        lineText = GetColorAsText(BattingLeadersReportDataLineTextColor)
        altBack = GetColorAsText(BattingLeadersReportAltDataLineBackColor)
        altText = GetColorAsText(BattingLeadersReportAltDataLineTextColor)
        linkColor = GetColorAsText(BattingLeadersReportLinkColor)


        Dim SQL() As String
        Dim strName() As String
        Dim i As Integer = 0
        Dim j As Integer
        Dim k As Integer

        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim MaxRecords As Integer
        Dim numtables As Integer
        Dim boolflag As Boolean
        ' numtables must equal the number of filled SQL and strName entries; the two arrays are
        ' paired by index, so SQL(j) is always shown under the title strName(j).
        numtables = 12
        MaxRecords = 25

        ' Sixteen slots are allocated, but the loop only reads indexes 0 to numtables - 1.
        ReDim SQL(15)
        ReDim strName(15)

        ' Every query puts the ranked value at column index 5, because the rows are printed from
        ' Rows(i)(5); for example SQL(2) moves BRBIs to index 1 so that BHits lands at 5. BNam and
        ' BTmNam are read by name, so their positions don't matter.
        SQL(0) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BABs, BTmNam FROM Batting_Summary ORDER BY BABs DESC, BNam ASC"
        SQL(1) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRuns, BTmNam FROM Batting_Summary ORDER BY BRuns DESC, BNam ASC"
        SQL(2) = "SELECT BNam, BRBIs, B2Bs, B3Bs, BHRs, BHits, BTmNam FROM Batting_Summary ORDER BY BHits DESC, BNam ASC"
        ' Total bases here is BHits + B2Bs + 2×B3Bs + 3×BHRs, as BHits counts every hit once. For
        ' 150 hits, 30 doubles, 5 triples and 20 home runs that is 150 + 30 + 10 + 60 = 250. The
        ' expression is repeated in ORDER BY, so change both copies together.
        SQL(3) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) AS BTB, BTmNam FROM Batting_Summary ORDER BY (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) DESC, BNam ASC"
        SQL(4) = "SELECT BNam, BHits, BRBIs, B3Bs, BHRs, B2Bs, BTmNam FROM Batting_Summary ORDER BY B2Bs DESC, BNam ASC"
        SQL(5) = "SELECT BNam, BHits, B2Bs, BRBIs, BHRs, B3Bs, BTmNam FROM Batting_Summary ORDER BY B3Bs DESC, BNam ASC"
        SQL(6) = "SELECT BNam, BHits, B2Bs, B3Bs, BRBIs, BHRs, BTmNam FROM Batting_Summary ORDER BY BHRs DESC, BNam ASC"
        SQL(7) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRBIs, BTmNam FROM Batting_Summary ORDER BY BRBIs DESC, BNam ASC"
        SQL(8) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BSBs, BTmNam FROM Batting_Summary ORDER BY BSBs DESC, BNam ASC"
        SQL(9) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BBBs, BTmNam FROM Batting_Summary ORDER BY BBBs DESC, BNam ASC"
        SQL(10) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BKs, BTmNam FROM Batting_Summary ORDER BY BKs DESC, BNam ASC"
        ' Column 5 here is BLeague aliased as BAVE, which the formatting loop below overwrites
        ' with the BBA ratio from column 6. Players whose BABs + BBBs total is below 505 are
        ' excluded from this category only.
        SQL(11) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BLeague AS BAVE, (BHits/BABs) AS BBA, BHits, BTmNam, BBBs FROM Batting_Summary WHERE (BABs+BBBs) >= 505 ORDER BY (BHits/BABs) DESC, BNam ASC"

        strName(0) = "At Bats"
        strName(1) = "Runs"
        strName(2) = "Hits"
        strName(3) = "Total Bases"
        strName(4) = "Doubles"
        strName(5) = "Triples"
        strName(6) = "Home Runs"
        strName(7) = "RBI's"
        strName(8) = "Stolen Bases"
        strName(9) = "Walks"
        strName(10) = "Strikeouts"
        strName(11) = "Batting Average"

        boolflag = False
        Dim reccount As Integer = 0

        ' FreeFile returns an unused file number, and Output mode replaces any existing
        ' BattingLeaders.html.
        k = FreeFile()
        FileOpen(k, webDir & "BattingLeaders.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(k, "<HTML>")
        PrintLine(k, "<HEAD><TITLE>Batting Leaders</TITLE></HEAD>")
        PrintLine(k, "<BODY BGCOLOR=""#" & PageBColor & """ LINK=""#" & linkColor & """ VLINK=""#" & linkColor & _
                             """ TEXT=""#" & PageTColor & """>")
        PrintLine(k, "<CENTER><FONT FACE=""Tahoma"">")

        Dim aConn As String
        ' Each data adapter opens and closes its own connection during Fill, so no connection is
        ' held across categories.
        aConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile

        For j = 0 To numtables - 1
            ProgressLabel.Text = "Creating Batting Leaders Part " & j & "..."
            System.Windows.Forms.Application.DoEvents()

            ' A new DataSet and adapter are created for each category and disposed at the end of
            ' the pass.
            ds = New DataSet
            da = New OleDb.OleDbDataAdapter(SQL(j), aConn)

            Try
                da.Fill(ds)
            Catch ex As Exception
                MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                ' A category whose query fails is left out.
                Continue For
            End Try

            reccount = 0
            ' For batting average only, the ratio is written into column 5 with three decimals.
            ' For example, 45 hits in 150 at bats gives 0.3, printed as ".300" because the "#"
            ' before the point drops the leading zero. Only the first MaxRecords rows are
            ' formatted, since only those are printed.
            If j = 11 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ds.Tables(0).Rows(i)(5) = Format(CDbl(ds.Tables(0).Rows(i)(6).ToString), "#.000")
                    reccount = reccount + 1
                    If reccount = MaxRecords Then
                        Exit For
                    End If
                Next
            End If

            ' The title cell spans three columns to sit over the name, team and value cells of
            ' each data row.
            PrintLine(k, "<TABLE WIDTH=50% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
            PrintLine(k, "<TR BGCOLOR=""#" & TitleBColor & """><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTColor & """>" & strName(j) & "</FONT></B></TD></TR>")

            reccount = 0
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' boolflag is not reset between categories. With 25 rows, an odd count, the next
                ' table's first row takes the other shading; a table with fewer rows shifts the
                ' pattern of every table after it.
                boolflag = Not (boolflag)
                If boolflag Then
                    ' The team cell links to "<team>-Batting.html", with the team name used
                    ' exactly as stored.
                    PrintLine(k, "<TR BGCOLOR=""#" & altBack & """><TD><FONT COLOR=""#" & _
                              altText & """>" & ds.Tables(0).Rows(i)("BNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & _
                              altText & """><A HREF=""" & ds.Tables(0).Rows(i)("BTmNam").ToString & "-Batting.html"">" & _
                              ds.Tables(0).Rows(i)("BTmNam").ToString & "</A></FONT></TD>" & _
                              "<TD ALIGN=RIGHT><FONT COLOR=""#" & altText & """>" & ds.Tables(0).Rows(i)(5).ToString & "</FONT></TD></TR>")
                Else
                    PrintLine(k, "<TR BGCOLOR=""#" & lineBack & """><TD><FONT COLOR=""#" & lineText & """>" & _
                             ds.Tables(0).Rows(i)("BNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & _
                             lineText & """><A HREF=""" & ds.Tables(0).Rows(i)("BTmNam").ToString & "-Batting.html"">" & _
                             ds.Tables(0).Rows(i)("BTmNam").ToString & "</A></FONT></TD>" & _
                             "<TD ALIGN=RIGHT><FONT COLOR=""#" & lineText & """>" & ds.Tables(0).Rows(i)(5).ToString & "</FONT></TD></TR>")
                End If
                reccount = reccount + 1
                ' Stops at MaxRecords rows; a category with fewer qualifying rows prints only
                ' those.
                If reccount = MaxRecords Then
                    Exit For
                End If
            Next
            PrintLine(k, "</TABLE>")
            PrintLine(k, "<BR><BR>")

            ' Disposing here releases the adapter and DataSet before the next category creates new
            ' ones.
            da.Dispose()
            ds.Dispose()
        Next

        ' Closing tags are written once, after all categories; FileClose below flushes and
        ' releases file number k.
        PrintLine(k, "</FONT></CENTER>")
        PrintLine(k, "</BODY>")
        PrintLine(k, "</HTML>")

        FileClose(k)
    End Sub

    ''' <summary>
    ''' Lays the same twelve categories out as a grid. First it stores each category's cell HTML in
    ''' sLineItems(category, rank). It then writes one full-width table of four bands, each band
    ''' holding three consecutive categories side by side for MaxRecords rows.
    ''' </summary>
    Private Sub DoAssnBattingLeadersA()
        ProgressLabel.Text = "Creating Batting Leaders Report..."
        System.Windows.Forms.Application.DoEvents()

        Dim altBack As String
        Dim altText As String
        Dim lineText As String
        Dim lineBack As String
        Dim linkColor As String


        Dim PageBColor As String = GetColorAsText(BattingLeadersReportPageBackColor)
        Dim PageTColor As String = GetColorAsText(BattingLeadersReportPageTextColor)
        Dim TitleBColor As String = GetColorAsText(BattingLeadersReportTitleBackColor)
        Dim TitleTColor As String = GetColorAsText(BattingLeadersReportTitleTextColor)
        lineBack = GetColorAsText(BattingLeadersReportDataLineBackColor)
        lineText = GetColorAsText(BattingLeadersReportDataLineTextColor)
        altBack = GetColorAsText(BattingLeadersReportAltDataLineBackColor)
        altText = GetColorAsText(BattingLeadersReportAltDataLineTextColor)
        linkColor = GetColorAsText(BattingLeadersReportLinkColor)


        Dim SQL() As String
        Dim sLineItems(,) As String
        Dim strName() As String
        Dim i As Integer = 0
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim MaxRecords As Integer
        Dim numtables As Integer
        Dim boolflag As Boolean
        numtables = 12
        MaxRecords = 25

        ReDim SQL(15)
        ReDim strName(15)

        SQL(0) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BABs, BTmNam FROM Batting_Summary ORDER BY BABs DESC, BNam ASC"
        SQL(1) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRuns, BTmNam FROM Batting_Summary ORDER BY BRuns DESC, BNam ASC"
        SQL(2) = "SELECT BNam, BRBIs, B2Bs, B3Bs, BHRs, BHits, BTmNam FROM Batting_Summary ORDER BY BHits DESC, BNam ASC"
        SQL(3) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) AS BTB, BTmNam FROM Batting_Summary ORDER BY (BHits+B2Bs+(B3Bs*2)+(BHRs*3)) DESC, BNam ASC"
        SQL(4) = "SELECT BNam, BHits, BRBIs, B3Bs, BHRs, B2Bs, BTmNam FROM Batting_Summary ORDER BY B2Bs DESC, BNam ASC"
        SQL(5) = "SELECT BNam, BHits, B2Bs, BRBIs, BHRs, B3Bs, BTmNam FROM Batting_Summary ORDER BY B3Bs DESC, BNam ASC"
        SQL(6) = "SELECT BNam, BHits, B2Bs, B3Bs, BRBIs, BHRs, BTmNam FROM Batting_Summary ORDER BY BHRs DESC, BNam ASC"
        SQL(7) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BRBIs, BTmNam FROM Batting_Summary ORDER BY BRBIs DESC, BNam ASC"
        SQL(8) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BSBs, BTmNam FROM Batting_Summary ORDER BY BSBs DESC, BNam ASC"
        SQL(9) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BBBs, BTmNam FROM Batting_Summary ORDER BY BBBs DESC, BNam ASC"
        SQL(10) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BKs, BTmNam FROM Batting_Summary ORDER BY BKs DESC, BNam ASC"
        SQL(11) = "SELECT BNam, BHits, B2Bs, B3Bs, BHRs, BLeague AS BAVE, (BHits/BABs) AS BBA, BHits, BTmNam, BBBs FROM Batting_Summary WHERE (BABs+BBBs) >= 505 ORDER BY (BHits/BABs) DESC, BNam ASC"

        strName(0) = "At Bats"
        strName(1) = "Runs"
        strName(2) = "Hits"
        strName(3) = "Total Bases"
        strName(4) = "Doubles"
        strName(5) = "Triples"
        strName(6) = "Home Runs"
        strName(7) = "RBI's"
        strName(8) = "Stolen Bases"
        strName(9) = "Walks"
        strName(10) = "Strikeouts"
        strName(11) = "Batting Average"

        ' The grid is 12 categories by 25 ranks. Every entry starts as an empty string, so a
        ' missing rank, or a category whose query failed, adds no cells to its printed row; that
        ' row still carries its spacer cells.
        ReDim sLineItems(numtables - 1, MaxRecords - 1)
        i = 0
        ' The twelve category indexes are listed by hand, so they must be kept in step with
        ' numtables.
        Do While i < MaxRecords
            sLineItems(0, i) = ""
            sLineItems(1, i) = ""
            sLineItems(2, i) = ""
            sLineItems(3, i) = ""
            sLineItems(4, i) = ""
            sLineItems(5, i) = ""
            sLineItems(6, i) = ""
            sLineItems(7, i) = ""
            sLineItems(8, i) = ""
            sLineItems(9, i) = ""
            sLineItems(10, i) = ""
            sLineItems(11, i) = ""
            i = i + 1
        Loop

        boolflag = False
        Dim reccount As Integer = 0


        k = FreeFile()
        FileOpen(k, webDir & "BattingLeaders.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(k, "<HTML>")
        PrintLine(k, "<HEAD><TITLE>Batting Leaders</TITLE></HEAD>")
        PrintLine(k, "<BODY BGCOLOR=""#" & PageBColor & """ LINK=""#" & linkColor & """ VLINK=""#" & linkColor & _
                             """ TEXT=""#" & PageTColor & """>")
        PrintLine(k, "<CENTER><FONT FACE=""Tahoma"">")

        Dim aConn As String
        aConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile

        For j = 0 To numtables - 1
            ProgressLabel.Text = "Creating Batting Leaders Part " & j & "..."
            System.Windows.Forms.Application.DoEvents()

            ds = New DataSet
            da = New OleDb.OleDbDataAdapter(SQL(j), aConn)

            Try
                da.Fill(ds)
            Catch ex As Exception
                MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                ' A category whose query fails is left out.
                Continue For
            End Try

            reccount = 0
            If j = 11 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ds.Tables(0).Rows(i)(5) = Format(CDbl(ds.Tables(0).Rows(i)(6).ToString), "#.000")
                    reccount = reccount + 1
                    If reccount = MaxRecords Then
                        Exit For
                    End If
                Next
            End If

            reccount = 0
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The cell text color follows the background of the row the cell is printed in:
                ' its band (three categories) and rank, as the bands are shaded below.
                boolflag = ((j \ 3) + i) Mod 2 = 0
                If boolflag Then
                    ' Each entry holds only the three TD cells; the TR element and its background
                    ' color are added when the bands are printed.
                    sLineItems(j, i) = "<TD><FONT COLOR=""#" & _
                          altText & """>" & ds.Tables(0).Rows(i)("BNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & _
                          altText & """><A HREF=""" & ds.Tables(0).Rows(i)("BTmNam").ToString & "-Batting.html"">" & _
                          ds.Tables(0).Rows(i)("BTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & _
                          altText & """>" & ds.Tables(0).Rows(i)(5).ToString & "</FONT></TD>"
                Else
                    sLineItems(j, i) = "<TD><FONT COLOR=""#" & _
                          lineText & """>" & ds.Tables(0).Rows(i)("BNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & _
                          lineText & """><A HREF=""" & ds.Tables(0).Rows(i)("BTmNam").ToString & "-Batting.html"">" & _
                          ds.Tables(0).Rows(i)("BTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & _
                          lineText & """>" & ds.Tables(0).Rows(i)(5).ToString & "</FONT></TD>"
                End If
                reccount = reccount + 1
                If reccount = MaxRecords Then
                    Exit For
                End If
            Next

            da.Dispose()
            ds.Dispose()
        Next j
        ' l is the first category of the current band: 0, 3, 6, then 9, so the last band shows
        ' categories 9, 10 and 11.
        l = 0
        ' boolflag is reset once and then toggled through all four bands without another reset.
        ' With MaxRecords at 25, the first row of band 0 is altBack, while band 1 starts on
        ' lineBack after 25 toggles. This matches the (j \ 3 + i) parity used for the cell text
        ' colors above, so those colors rely on MaxRecords staying odd.
        boolflag = False
        PrintLine(k, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
        ' j counts the four bands here; l, not j, picks the categories.
        For j = 0 To 3
            ' The title row spans 3 + 10 + 3 + 10 + 3 = 29 columns. This matches each data row:
            ' three cells per category, with ten spacer cells between categories.
            PrintLine(k, "<TR BGCOLOR=""#" & TitleBColor & """><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTColor & """>" & strName(l) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTColor & """>" & strName(l + 1) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTColor & """>" & strName(l + 2) & "</FONT></B></TD></TR>")
            ' Every band prints exactly MaxRecords rows, whether or not its categories returned
            ' that many.
            For i = 0 To MaxRecords - 1
                boolflag = Not (boolflag)
                If boolflag Then
                    PrintLine(k, "<TR BGCOLOR=""#" & altBack & """>" & sLineItems(l, i) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & _
                    sLineItems(l + 1, i) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & _
                    sLineItems(l + 2, i) & "</TR>")
                Else
                    PrintLine(k, "<TR BGCOLOR=""#" & lineBack & """>" & sLineItems(l, i) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & _
                    sLineItems(l + 1, i) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & _
                    sLineItems(l + 2, i) & "</TR>")
                End If
            Next
            ' Advances to the next group of three categories.
            l = l + 3
        Next

        ' The single table is closed after all four bands, followed by the page's closing tags.
        PrintLine(k, "</TABLE>")
        PrintLine(k, "</FONT></CENTER>")
        PrintLine(k, "</BODY>")
        PrintLine(k, "</HTML>")

        ' Closing the file flushes the page to disk and frees file number k.
        FileClose(k)
    End Sub

End Class
