Option Strict Off
Option Explicit On 
Imports ADODB
Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form
#Region "Create HTML"

    ''' <summary>
    ''' Writes one "&lt;team&gt;-Batting.html" page per team, with an overall table, a left-split
    ''' table and a right-split table. It then writes TeamBattingReport.html with the same three
    ''' tables, one row per team. Teams come from ds.Tables(stat) and batters from ds.Tables(bat).
    ''' </summary>
    Private Sub DoBattingReports()
        ' The method runs in three stages that must stay in this order. It gathers the distinct
        ' teams from the game rows, then writes one page per team while summing that team's
        ' batting into the TB arrays, and last writes the summary page from those sums. The TB
        ' arrays and HalfMatch are the state carried from the page stage into the summary stage.
        ProgressLabel.Text = "Creating Batting Reports..."
        ' DoEvents lets the form repaint the progress label while the long loops run. Any pending
        ' user input on the form is also processed at each of these calls.
        System.Windows.Forms.Application.DoEvents()
        ' The overall tables, with 30 columns, are drawn at twice the window width so the columns
        ' have room. The 14-column split tables use 100%.
        Const PageWidth As String = "200%"
        ' Cellpadding and CellSpacing are spliced as text into the TABLE tag of all six tables, on
        ' the team pages and the summary alike, so one change here restyles every table this
        ' method writes.
        Const Cellpadding As String = "0"
        Const CellSpacing As String = "0"
        ' ABperHR is printed with "###.000", so 25 prints as 25.000 and 0 prints as .000. It is
        ' shared by the batter rows and the team rows, and each row sets it through its own guard
        ' just before printing.
        Dim ABperHR As Double
        ' HalfMatch is the one stripe toggle for every data row this method prints. When it is
        ' True the row takes the alternate colours, and when it is False it takes the plain data
        ' colours.
        Dim HalfMatch As Boolean
        ' The L1 variables hold one batter's counts, copied from the current batting row. They are
        ' overwritten, not added to, on each matching row. The running sums live in the TB arrays.
        Dim L1B2Bs, L1B2BsL, L1B2BsR, L1B3Bs, L1B3BsL, L1B3BsR, HRPct, Ave, L1BABs, L1BABsL, L1BABsR As Double
        ' The TB arrays hold per-team totals, with one slot per gathered team. The R and L
        ' suffixes carry the split counts against right- and left-handed pitching, read from the
        ' RHP and LHP columns of the batting rows.
        Dim TB2Bs(), TB2BsL(), TB2BsR(), TB3Bs(), TB3BsL(), TB3BsR(), TBABs(), TBABsL(), TBABsR() As Double
        Dim TBNam() As String
        ' TBGameCtr, TBHits and the other numeric TB arrays start at zero and grow only while the
        ' overall pass of a team's page runs.
        Dim TBBBs(), TBBBsL(), TBBBsR(), TBCSs(), TBErrs(), TBGames(), TBGameCtr(), TBGDP(), TBBHP(), TBHits(), TBHitsL(), TBHitsR(), TBHRs(), TBHRsL(), TBHRsR(), TBKs(), TBKsL(), TBKsR() As Double
        Dim TBLeague(), TBDivision() As String
        Dim TBRBIs(), TBRuns(), TBSacB(), TBSacF(), TBSBs(), TBSBP() As Double
        Dim TBTmNam() As String
        ' PlayerBats is printed unchanged in the second column of every batter row, under a header
        ' cell that is left blank.
        Dim PlayerBats As String
        Dim L1BBBs, L1BBBsL, L1BBBsR, L1BCSs, L1BErrs, L1BGameCtr, L1BGames, L1BGDP, L1BBHP, L1BHits, L1BHitsL, L1BHitsR, L1BHRs, L1BHRsL, L1BHRsR, L1BKs, L1BKsL, L1BKsR As Double
        ' PlayerName fills the first column of each batter row on all three tables of a team page.
        Dim PlayerLeague, PlayerName, AltDataLineColor, AltDataLineTextColor As String
        Dim L1BRBIs As Double
        ' These colour strings hold the values returned by GetColorAsText and are reused in every
        ' BODY, TR and FONT tag of both page types.
        Dim DataLineColor, DataLineTextColor, LinksColor, PageBackColor, PageTextColor, TitleColor, TitleTextColor As String
        Dim L1BRuns, L1BSacB, L1BSacF, L1BSBs, L1BStreak As Double
        ' PageNum holds the file number of whichever page is open. Only one page is open at a
        ' time, so one variable serves every team page and the summary.
        Dim PageNum As Integer = 0
        ' TeamGamesTmp records whether the current game row's home team is already in the list.
        ' TeamFound does the same for the visiting team.
        Dim TeamGamesTmp As Boolean
        Dim ISO As Double
        ' TeamGamesLeague is kept parallel to TeamGamesName, so slot n of each describes the same
        ' team, and the pair together is the key that batting rows are matched against.
        Dim TeamGamesLeague() As String
        Dim OBP, OPS, RC27, SBPct, SLG, TAve As Double
        ' This array is declared with one slot. The first ReDim Preserve to index 0 keeps the
        ' length at one, and the first team gathered fills that slot.
        Dim TeamGamesName(0) As String
        ReDim TeamGamesLeague(0)
        ' TeamGamesCtr, not the array length, is the team count. It starts at 0 while the arrays
        ' already hold one empty slot, and every later loop over teams is bounded by it.
        Dim TeamGamesCtr As Integer = 0
        Dim TeamFound As Boolean = False
        TeamGamesTmp = False

        ' The colours are converted once, before any page is written, and are then shared by every
        ' team page and the summary page.
        PageBackColor = GetColorAsText(BattingReportPageBackColor)
        PageTextColor = GetColorAsText(BattingReportPageTextColor)
        TitleColor = GetColorAsText(BattingReportTitleBackColor)
        TitleTextColor = GetColorAsText(BattingReportTitleTextColor)
        ' Data rows switch between DataLineColor and AltDataLineColor, each paired with its own
        ' text colour, according to HalfMatch at the moment the row is printed.
        DataLineColor = GetColorAsText(BattingReportDataLineBackColor)
        DataLineTextColor = GetColorAsText(BattingReportDataLineTextColor)
        AltDataLineColor = GetColorAsText(BattingReportAltDataLineBackColor)
        AltDataLineTextColor = GetColorAsText(BattingReportAltDataLineTextColor)
        ' LinksColor is written for both LINK and VLINK, so visited and unvisited team links show
        ' in the same colour.
        LinksColor = GetColorAsText(BattingReportLinkColor)

        ' These starting values are never printed. Every batter row and team row reassigns each
        ' rate it shows, on every branch of its guard, before the row is written.
        SBPct = 0
        HRPct = 0
        Ave = 0
        OBP = 0
        SLG = 0
        ISO = 0
        OPS = 0
        TAve = 0
        RC27 = 0
        ABperHR = 0
        ' PlayerLeague, PlayerName and PlayerBats are replaced from each matching batting row
        ' before any of them is read.
        PlayerLeague = ""
        PlayerName = ""
        PlayerBats = ""
        ' The L1 counts start at zero here, but each one is set from its column with CDbl before
        ' it is read, on every matching row of each of the three passes.
        L1BGameCtr = 0
        L1BGames = 0
        L1BABs = 0
        L1BABsR = 0
        L1BABsL = 0
        L1BRuns = 0
        L1BHits = 0
        L1BHitsR = 0
        L1BHitsL = 0
        L1BRBIs = 0
        L1B2Bs = 0
        L1B2BsR = 0
        L1B2BsL = 0
        L1B3Bs = 0
        L1B3BsR = 0
        L1B3BsL = 0
        L1BHRs = 0
        L1BHRsR = 0
        L1BHRsL = 0
        L1BSBs = 0
        L1BCSs = 0
        L1BBBs = 0
        L1BBBsR = 0
        L1BBBsL = 0
        L1BBHP = 0
        L1BKs = 0
        L1BKsR = 0
        L1BKsL = 0
        L1BErrs = 0
        L1BStreak = 0
        L1BGDP = 0
        L1BSacB = 0
        L1BSacF = 0

        ' RowCtr walks the game rows, and VisPos and HomePos search the team list. DCtr clears the
        ' TB slots, DofhmCtr is the team whose page is being written, and TCtr walks the batting
        ' rows for the overall table.
        Dim RowCtr, VisPos, HomePos, DCtr, DofhmCtr, TCtr As Integer
        ' SumOuts, SumRC and SumTB are the per-batter pieces of the runs-created figure that feeds
        ' the RC/27 column.
        Dim SumOuts, SumRC, SumTB As Double
        ' LCtr and RCtr walk the batting rows for the two split tables. TeamCtr indexes the team
        ' rows of the summary, and InsertPos is the teamGames row whose game count is printed.
        Dim LCtr, RCtr, TeamCtr, InsertPos As Integer
        ' TeamOuts, TeamRC and TeamTB are the team-level runs-created pieces, built from the TB
        ' sums rather than from any batter's figures.
        Dim TeamOuts, TeamRC, TeamTB As Double
        ' The L and R variants repeat the summary's team index and teamGames lookup for the
        ' left-split and right-split team tables.
        Dim TeamGamesPos, LInsertPos, LTeamCtr, LTeamGamesPos, RTeamCtr, RInsertPos, RTeamGamesPos As Integer

        ' Collects each distinct team from the game rows, keyed by name plus league, into the
        ' parallel arrays TeamGamesName and TeamGamesLeague. Both the visiting side and the home
        ' side of each row are checked against the list.
        For RowCtr = 0 To ds.Tables(stat).Rows.Count - 1
            ' The label text does not change from row to row. Setting it and calling DoEvents on
            ' every game row keeps the form responsive while a long game table is scanned.
            ProgressLabel.Text = "Gathering Teams..."
            System.Windows.Forms.Application.DoEvents()
            ' TeamFound and TeamGamesTmp are per-row results, so both are cleared before this
            ' row's two searches.
            TeamFound = False
            TeamGamesTmp = False
            ' This is a linear search over the teams gathered so far. Gathering therefore costs
            ' about the number of game rows times the number of teams in comparisons.
            For VisPos = 0 To TeamGamesCtr - 1
                ' A team is identified by name plus league, so the same team name under two
                ' leagues becomes two separate entries in the list.
                If ds.Tables(stat).Rows(RowCtr).Item("Vnam").ToString = TeamGamesName(VisPos) AndAlso ds.Tables(stat).Rows(RowCtr).Item("Vleague").ToString = TeamGamesLeague(VisPos) Then
                    TeamFound = True
                End If
                ' Exit For stops at the first match, and the flag stays True after the loop ends.
                If TeamFound Then Exit For
            Next
            ' The home search runs before either new team is appended, so it sees the same list
            ' that the visiting search saw for this row.
            For HomePos = 0 To TeamGamesCtr - 1
                If ds.Tables(stat).Rows(RowCtr).Item("Hnam").ToString = TeamGamesName(HomePos) AndAlso ds.Tables(stat).Rows(RowCtr).Item("Hleague").ToString = TeamGamesLeague(HomePos) Then
                    TeamGamesTmp = True
                End If
                If TeamGamesTmp Then Exit For
            Next
            ' A new visiting team is appended first. When a row brings two new teams, the visitor
            ' gets the lower index, and its page is written first.
            If Not TeamFound Then
                ' ReDim Preserve grows the array by one slot and keeps the teams already gathered.
                ' Without Preserve, the earlier names would be lost.
                ReDim Preserve TeamGamesName(TeamGamesCtr)
                ReDim Preserve TeamGamesLeague(TeamGamesCtr)
                ' ToString turns a DBNull name or league into an empty string, and that empty
                ' value is then stored and paged like any other team.
                TeamGamesName(TeamGamesCtr) = ds.Tables(stat).Rows(RowCtr).Item("Vnam").ToString
                TeamGamesLeague(TeamGamesCtr) = ds.Tables(stat).Rows(RowCtr).Item("Vleague").ToString
                ' The counter moves past the slot just filled, so it always equals the number of
                ' teams stored.
                TeamGamesCtr = TeamGamesCtr + 1
            End If
            ' A new home team takes the slot after any visitor appended from the same row.
            If Not TeamGamesTmp Then
                ReDim Preserve TeamGamesName(TeamGamesCtr)
                ReDim Preserve TeamGamesLeague(TeamGamesCtr)
                TeamGamesName(TeamGamesCtr) = ds.Tables(stat).Rows(RowCtr).Item("Hnam").ToString
                TeamGamesLeague(TeamGamesCtr) = ds.Tables(stat).Rows(RowCtr).Item("Hleague").ToString
                TeamGamesCtr = TeamGamesCtr + 1
            End If
        Next

        ' With no game rows, TeamGamesCtr is 0 and each ReDim below makes an empty array. Every
        ' per-team loop is then skipped, and only the summary page is written, with headers and no
        ' rows.
        ReDim TBTmNam(TeamGamesCtr - 1)
        ' ReDim without Preserve builds new arrays sized to the team count. The Double arrays come
        ' back as zeros and the String arrays as Nothing.
        ReDim TBLeague(TeamGamesCtr - 1)
        ReDim TBDivision(TeamGamesCtr - 1)
        ReDim TBNam(TeamGamesCtr - 1)
        ReDim TBGames(TeamGamesCtr - 1)
        ReDim TBGameCtr(TeamGamesCtr - 1)
        ReDim TBABs(TeamGamesCtr - 1)
        ReDim TBABsR(TeamGamesCtr - 1)
        ReDim TBABsL(TeamGamesCtr - 1)
        ReDim TBRuns(TeamGamesCtr - 1)
        ReDim TBHits(TeamGamesCtr - 1)
        ReDim TBHitsR(TeamGamesCtr - 1)
        ReDim TBHitsL(TeamGamesCtr - 1)
        ReDim TBRBIs(TeamGamesCtr - 1)
        ReDim TB2Bs(TeamGamesCtr - 1)
        ReDim TB2BsR(TeamGamesCtr - 1)
        ReDim TB2BsL(TeamGamesCtr - 1)
        ReDim TB3Bs(TeamGamesCtr - 1)
        ReDim TB3BsR(TeamGamesCtr - 1)
        ReDim TB3BsL(TeamGamesCtr - 1)
        ReDim TBHRs(TeamGamesCtr - 1)
        ReDim TBHRsR(TeamGamesCtr - 1)
        ReDim TBHRsL(TeamGamesCtr - 1)
        ReDim TBSBs(TeamGamesCtr - 1)
        ReDim TBCSs(TeamGamesCtr - 1)
        ReDim TBBBs(TeamGamesCtr - 1)
        ReDim TBBBsR(TeamGamesCtr - 1)
        ReDim TBBBsL(TeamGamesCtr - 1)
        ReDim TBBHP(TeamGamesCtr - 1)
        ReDim TBKs(TeamGamesCtr - 1)
        ReDim TBKsR(TeamGamesCtr - 1)
        ReDim TBKsL(TeamGamesCtr - 1)
        ReDim TBErrs(TeamGamesCtr - 1)
        ReDim TBSBP(TeamGamesCtr - 1)
        ReDim TBGDP(TeamGamesCtr - 1)
        ReDim TBSacB(TeamGamesCtr - 1)
        ReDim TBSacF(TeamGamesCtr - 1)
        ' Every TB array shares its index with TeamGamesName and TeamGamesLeague. Summary row i on
        ' the team page is therefore team i in the order the teams were gathered, and the three
        ' arrays must always be grown and filled together.
        For DCtr = 0 To TeamGamesCtr - 1
            ' The string slots are set to "" so that a team with no batting rows prints an empty
            ' name instead of Nothing. Zeroing the Double slots repeats what ReDim has already
            ' done.
            TBTmNam(DCtr) = ""
            TBLeague(DCtr) = ""
            TBDivision(DCtr) = ""
            TBNam(DCtr) = ""
            TBGames(DCtr) = 0
            TBGameCtr(DCtr) = 0
            TBABs(DCtr) = 0
            TBABsR(DCtr) = 0
            TBABsL(DCtr) = 0
            TBRuns(DCtr) = 0
            TBHits(DCtr) = 0
            TBHitsR(DCtr) = 0
            TBHitsL(DCtr) = 0
            TBRBIs(DCtr) = 0
            TB2Bs(DCtr) = 0
            TB2BsR(DCtr) = 0
            TB2BsL(DCtr) = 0
            TB3Bs(DCtr) = 0
            TB3BsR(DCtr) = 0
            TB3BsL(DCtr) = 0
            TBHRs(DCtr) = 0
            TBHRsR(DCtr) = 0
            TBHRsL(DCtr) = 0
            TBSBs(DCtr) = 0
            TBCSs(DCtr) = 0
            TBBBs(DCtr) = 0
            TBBBsR(DCtr) = 0
            TBBBsL(DCtr) = 0
            TBBHP(DCtr) = 0
            TBKs(DCtr) = 0
            TBKsR(DCtr) = 0
            TBKsL(DCtr) = 0
            TBErrs(DCtr) = 0
            TBSBP(DCtr) = 0
            TBGDP(DCtr) = 0
            TBSacB(DCtr) = 0
            TBSacF(DCtr) = 0
        Next
        ' Starting at False, the first data row written in the run flips HalfMatch to True and so
        ' gets the alternate colours.
        HalfMatch = False

        ' DofhmCtr indexes both the team list and the TB arrays, so team n's page writes its sums
        ' into slot n, and the summary later reads them from the same slot.
        For DofhmCtr = 0 To TeamGamesCtr - 1
            ' The label names the team whose page is being built, so the user can see which team
            ' the run has reached.
            ProgressLabel.Text = "Creating Batting Report Page For " & TeamGamesName(DofhmCtr) & "..."
            System.Windows.Forms.Application.DoEvents()
            ' FreeFile hands out a file number that is not in use. That number stays taken until
            ' FileClose at 689, so every page must reach that line before the next FreeFile.
            PageNum = FreeFile()
            ' FileOpen in Output mode replaces any earlier file of the same name. webDir is joined
            ' by plain concatenation, so it must already end in a path separator. The team name
            ' must also be valid in a file name, or FileOpen throws.
            FileOpen(PageNum, StatStructures.webDir & TeamGamesName(DofhmCtr) & "-Batting.html", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
            ' Each team page is a complete HTML document holding three tables: overall, left
            ' splits and right splits.
            PrintLine(PageNum, "<HTML>")
            ' Every team page gets the same title. Only the file name tells the pages apart.
            PrintLine(PageNum, "<HEAD><TITLE>Season Recap</TITLE></HEAD>")
            ' Each colour string is written straight after a literal "#", so GetColorAsText must
            ' yield the bare hex digits.
            PrintLine(PageNum, "<BODY BGCOLOR=""#" & PageBackColor & """ LINK=""#" & LinksColor & """ VLINK=""#" & LinksColor & """ TEXT=""#" & PageTextColor & """>")
            ' This FONT tag wraps all three tables and is closed just before BODY ends.
            PrintLine(PageNum, "<FONT FACE=""Tahoma"">")
            ' The overall table takes PageWidth, while the two split tables below are fixed at
            ' 100%.
            PrintLine(PageNum, "<TABLE WIDTH=" & PageWidth & " BORDER=0 CELLBORDER=0 CELLPADDING=" & Cellpadding & " CELLSPACING=" & CellSpacing & ">")

            ' COLSPAN=30 matches the 30 header cells on the next line and the 30 cells in each
            ' data row. Adding or removing a column means changing all three together.
            PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD COLSPAN=30 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTextColor & """>Overall</FONT></B></TD>")
            ' The second header cell is blank. It sits over the PlayerBats value in each data row,
            ' so the header and the data stay aligned cell for cell.
            PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Name</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """></FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>R</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>H</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>RBI</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SH</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SF</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SO</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>CS</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>GIDP</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ERR</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BA</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>OBP</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>OPS</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TAve</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SLG</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ISO</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR%</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB/HR</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SB%</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>RC/27</FONT></B></TD></TR>")
            ' Each team page scans the whole batting table three times, once per table. The work
            ' grows with the number of teams times the number of batting rows.
            For TCtr = 0 To ds.Tables(bat).Rows.Count - 1
                ' A batter lands on this page only when both the team name and the league match.
                ' Equal team names in different leagues therefore get separate totals.
                If ds.Tables(bat).Rows(TCtr).Item("BTmNam").ToString = TeamGamesName(DofhmCtr) AndAlso ds.Tables(bat).Rows(TCtr).Item("BLeague").ToString = TeamGamesLeague(DofhmCtr) Then
                    ' HalfMatch flips once for every printed row and is never reset between tables
                    ' or pages. The stripe colour of a table's first row therefore depends on how
                    ' many rows were printed before it, across all pages in this run.
                    HalfMatch = Not (HalfMatch)
                    ' Because of the match above, PlayerLeague always equals
                    ' TeamGamesLeague(DofhmCtr) here.
                    PlayerLeague = ds.Tables(bat).Rows(TCtr).Item("BLeague").ToString
                    PlayerName = ds.Tables(bat).Rows(TCtr).Item("BNam").ToString
                    ' BBats is read with ToString alone, with no conversion, so any text or an
                    ' empty value passes straight into the page.
                    PlayerBats = ds.Tables(bat).Rows(TCtr).Item("BBats").ToString
                    ' Every numeric cell is read through ToString and CDbl. A DBNull cell becomes
                    ' an empty string, and CDbl of an empty string throws InvalidCastException, so
                    ' each listed column must hold a number in every matching row. Parsing follows
                    ' the current culture's decimal separator.
                    L1BGameCtr = CDbl(ds.Tables(bat).Rows(TCtr).Item("BGameCtr").ToString)
                    ' BGames fills the G column of every table on the page and is summed into
                    ' TBGameCtr.
                    L1BGames = CDbl(ds.Tables(bat).Rows(TCtr).Item("BGames").ToString)
                    L1BABs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BABs").ToString)
                    ' The RHP and LHP columns are read on every pass. Only the overall pass adds
                    ' them to the team totals, and each split pass prints only its own side.
                    L1BABsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("BABsRHP").ToString)
                    L1BABsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("BABsLHP").ToString)
                    L1BRuns = CDbl(ds.Tables(bat).Rows(TCtr).Item("BRuns").ToString)
                    L1BHits = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHits").ToString)
                    L1BHitsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHitsRHP").ToString)
                    L1BHitsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHitsLHP").ToString)
                    L1BRBIs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BRBIs").ToString)
                    L1B2Bs = CDbl(ds.Tables(bat).Rows(TCtr).Item("B2Bs").ToString)
                    L1B2BsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("B2BsRHP").ToString)
                    L1B2BsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("B2BsLHP").ToString)
                    L1B3Bs = CDbl(ds.Tables(bat).Rows(TCtr).Item("B3Bs").ToString)
                    L1B3BsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("B3BsRHP").ToString)
                    L1B3BsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("B3BsLHP").ToString)
                    L1BHRs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHRs").ToString)
                    L1BHRsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHRsRHP").ToString)
                    L1BHRsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHRsLHP").ToString)
                    L1BSBs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BSBs").ToString)
                    L1BCSs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BCSs").ToString)
                    L1BBBs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BBBs").ToString)
                    L1BBBsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("BBBsRHP").ToString)
                    L1BBBsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("BBBsLHP").ToString)
                    ' BHB is the only hit-by-pitch count per batter. Both split OBPs reuse this
                    ' overall figure together with the overall BSacF.
                    L1BBHP = CDbl(ds.Tables(bat).Rows(TCtr).Item("BHB").ToString)
                    L1BKs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BKs").ToString)
                    L1BKsR = CDbl(ds.Tables(bat).Rows(TCtr).Item("BKsRHP").ToString)
                    L1BKsL = CDbl(ds.Tables(bat).Rows(TCtr).Item("BKsLHP").ToString)
                    L1BErrs = CDbl(ds.Tables(bat).Rows(TCtr).Item("BErrs").ToString)
                    ' BStreak is read like the rest, so its column must also hold a number in
                    ' every matching row, or the conversion throws.
                    L1BStreak = CDbl(ds.Tables(bat).Rows(TCtr).Item("BStreak").ToString)
                    L1BGDP = CDbl(ds.Tables(bat).Rows(TCtr).Item("BGDP").ToString)
                    L1BSacB = CDbl(ds.Tables(bat).Rows(TCtr).Item("BSacB").ToString)
                    L1BSacF = CDbl(ds.Tables(bat).Rows(TCtr).Item("BSacF").ToString)

                    ' The guard keeps a batter with no stolen bases and no times caught from
                    ' dividing 0 by 0.
                    If (L1BSBs + L1BCSs) > 0 Then
                        ' Example: 8 SB and 2 CS give 0.8, which "###.000%" prints as 80.000%. A
                        ' batter with no attempts shows .000%.
                        SBPct = L1BSBs / (L1BSBs + L1BCSs)
                    Else
                        SBPct = 0
                    End If
                    If L1BHRs > 0 Then
                        ' Example: 500 AB and 20 HR give 25.000. A batter without a homer shows
                        ' .000 here, the same as a batter with no at-bats.
                        ABperHR = L1BABs / L1BHRs
                    Else
                        ABperHR = 0
                    End If
                    ' With zero at-bats, all four rates are set to 0 rather than divided. The same
                    ' player can still have a non-zero OBP from walks or hit-by-pitches.
                    If L1BABs > 0 Then
                        ' Example: 150 hits in 500 at-bats give 0.3, which prints as .300.
                        Ave = L1BHits / L1BABs
                        ' BHits already counts every base hit once, so adding doubles once,
                        ' triples twice and homers three times gives total bases. Example: 150 H,
                        ' 30 2B, 5 3B and 20 HR give 150+30+10+60 = 250 TB; over 500 AB that is a
                        ' SLG of .500.
                        SLG = (L1BHits + L1B2Bs + L1B3Bs * 2 + L1BHRs * 3) / L1BABs
                        ' ISO is total bases minus hits, over AB. With the numbers above,
                        ' (250−150)/500 = .200.
                        ISO = (L1BHits + L1B2Bs + L1B3Bs * 2 + L1BHRs * 3 - L1BHits) / L1BABs
                        ' Example: 20 HR in 500 AB give 0.04. The "%" in the format multiplies by
                        ' 100 and prints 4.000%.
                        HRPct = L1BHRs / L1BABs
                    Else
                        Ave = 0
                        SLG = 0
                        ISO = 0
                        HRPct = 0
                    End If
                    ' The OBP denominator counts sacrifice flies but not sacrifice bunts, and the
                    ' guard tests that exact sum, so a batter whose only trips to the plate were
                    ' bunts gets 0.
                    If (L1BABs + L1BBBs + L1BBHP + L1BSacF) > 0 Then
                        ' Example: 150 H, 60 BB and 5 HBP give 215 times on base. Over 500 AB + 60
                        ' BB + 5 HBP + 5 SF = 570, that is an OBP of .377, and OPS becomes .500 +
                        ' .377 = .877.
                        OBP = (L1BHits + L1BBBs + L1BBHP) / (L1BABs + L1BBBs + L1BBHP + L1BSacF)
                    Else
                        OBP = 0
                    End If
                    ' OPS is only the sum of the two rates. It is taken after both guards, so a
                    ' batter with no at-bats and no times on base shows .000.
                    OPS = SLG + OBP
                    ' CS + AB − H falls to zero or below only for odd data, such as more hits than
                    ' at-bats with no caught stealing. The guard then leaves TAve at 0 instead of
                    ' printing a negative or infinite value.
                    If (L1BCSs + L1BABs - L1BHits) > 0 Then
                        ' TAve divides total bases plus SB, BB and HBP by CS plus AB minus H.
                        ' Example: (250+8+60+5)/(2+500−150) = 323/352 = .918. It stays 0 when that
                        ' denominator is not positive.
                        TAve = (L1BHits + L1B2Bs + L1B3Bs * 2 + L1BHRs * 3 + L1BSBs + L1BBBs + L1BBHP) / (L1BCSs + L1BABs - L1BHits)
                    Else
                        TAve = 0
                    End If
                    ' RC27 stays 0 when the combined AB, BB, HBP and sacrifice count is zero. The
                    ' check at 348 keeps it at 0 again when the derived out count is zero or
                    ' negative, so neither division can reach zero.
                    If (L1BABs + L1BBBs + L1BBHP + L1BSacB + L1BSacF) > 0 Then
                        ' The three sums are cleared before each batter, so nothing carries over
                        ' from the last player.
                        SumRC = 0
                        SumTB = 0
                        SumOuts = 0
                        ' SumTB is the same total-bases sum that is printed in the TB column.
                        SumTB = L1BHits + L1B2Bs + L1B3Bs * 2 + L1BHRs * 3
                        ' Times on base less caught stealing and double plays, times advancement
                        ' (total bases, walks plus HBP at 0.26, sacrifices plus steals at 0.52),
                        ' over chances. Outs are AB less hits, plus CS, sacrifices and double plays.
                        SumRC = (L1BHits + L1BBBs + L1BBHP - L1BCSs - L1BGDP) * (SumTB + 0.26 * (L1BBBs + L1BBHP) + 0.52 * (L1BSacB + L1BSacF + L1BSBs)) / (L1BABs + L1BBBs + L1BBHP + L1BSacB + L1BSacF)
                        ' With 500 AB, 150 H, 2 CS, 3 SH, 5 SF and 10 GDP, outs are 500 − 150 + 2
                        ' + 3 + 5 + 10 = 370.
                        SumOuts = L1BABs - L1BHits + L1BCSs + L1BSacB + L1BSacF + L1BGDP
                        ' Example with 60 BB, 5 HBP, 8 SB and 250 TB added to those counts:
                        ' (150+60+5−2−10) × (250 + 0.26×65 + 0.52×16) / 573 = 203 × 275.22 / 573 ≈
                        ' 97.50 runs. Then 97.50 / 370 × 27 ≈ 7.115, which is what the cell
                        ' prints.
                        If SumOuts > 0 Then
                            ' Runs created per out, scaled by 27 outs, the outs in a nine-inning
                            ' game.
                            RC27 = SumRC / SumOuts * 27
                        Else
                            RC27 = 0
                        End If
                    Else
                        RC27 = 0
                    End If
                    ' Team totals grow only here, in the first pass over the batters. The left and
                    ' right passes below read the same rows but add nothing, so moving this block
                    ' into one of them would count each player two or three times.
                    TBTmNam(DofhmCtr) = TeamGamesName(DofhmCtr)
                    ' TBLeague takes the batter's league, which equals the team's league because
                    ' of the match above, so repeating the assignment on each row leaves it
                    ' unchanged.
                    TBLeague(DofhmCtr) = PlayerLeague
                    TBDivision(DofhmCtr) = ""
                    TBNam(DofhmCtr) = ""
                    TBGames(DofhmCtr) = 0
                    ' TBGameCtr sums each player's games. It exceeds the team's real game count
                    ' whenever several players appear in one game, so the summary tables take the
                    ' G column from teamGames instead.
                    TBGameCtr(DofhmCtr) = TBGameCtr(DofhmCtr) + L1BGames
                    ' Each overall and split count is added once per matching batter, so slot
                    ' DofhmCtr holds the team total by the time the overall pass finishes.
                    TBABs(DofhmCtr) = TBABs(DofhmCtr) + L1BABs
                    TBABsR(DofhmCtr) = TBABsR(DofhmCtr) + L1BABsR
                    TBABsL(DofhmCtr) = TBABsL(DofhmCtr) + L1BABsL
                    TBRuns(DofhmCtr) = TBRuns(DofhmCtr) + L1BRuns
                    ' Team hits summed here are reused by the summary for BA, SLG, ISO, OBP, TAve
                    ' and RC27.
                    TBHits(DofhmCtr) = TBHits(DofhmCtr) + L1BHits
                    TBHitsR(DofhmCtr) = TBHitsR(DofhmCtr) + L1BHitsR
                    TBHitsL(DofhmCtr) = TBHitsL(DofhmCtr) + L1BHitsL
                    TBRBIs(DofhmCtr) = TBRBIs(DofhmCtr) + L1BRBIs
                    TB2Bs(DofhmCtr) = TB2Bs(DofhmCtr) + L1B2Bs
                    TB2BsR(DofhmCtr) = TB2BsR(DofhmCtr) + L1B2BsR
                    TB2BsL(DofhmCtr) = TB2BsL(DofhmCtr) + L1B2BsL
                    TB3Bs(DofhmCtr) = TB3Bs(DofhmCtr) + L1B3Bs
                    TB3BsR(DofhmCtr) = TB3BsR(DofhmCtr) + L1B3BsR
                    TB3BsL(DofhmCtr) = TB3BsL(DofhmCtr) + L1B3BsL
                    TBHRs(DofhmCtr) = TBHRs(DofhmCtr) + L1BHRs
                    TBHRsR(DofhmCtr) = TBHRsR(DofhmCtr) + L1BHRsR
                    TBHRsL(DofhmCtr) = TBHRsL(DofhmCtr) + L1BHRsL
                    ' The SB and CS sums feed the team SB% in the summary's overall table.
                    TBSBs(DofhmCtr) = TBSBs(DofhmCtr) + L1BSBs
                    TBCSs(DofhmCtr) = TBCSs(DofhmCtr) + L1BCSs
                    TBBBs(DofhmCtr) = TBBBs(DofhmCtr) + L1BBBs
                    TBBBsR(DofhmCtr) = TBBBsR(DofhmCtr) + L1BBBsR
                    TBBBsL(DofhmCtr) = TBBBsL(DofhmCtr) + L1BBBsL
                    ' TBBHP is the team total of the overall hit-by-pitch count, and the summary
                    ' uses it in the overall OBP and in both split OBPs.
                    TBBHP(DofhmCtr) = TBBHP(DofhmCtr) + L1BBHP
                    TBKs(DofhmCtr) = TBKs(DofhmCtr) + L1BKs
                    TBKsR(DofhmCtr) = TBKsR(DofhmCtr) + L1BKsR
                    TBKsL(DofhmCtr) = TBKsL(DofhmCtr) + L1BKsL
                    TBErrs(DofhmCtr) = TBErrs(DofhmCtr) + L1BErrs
                    TBSBP(DofhmCtr) = TBSBP(DofhmCtr) + 0
                    ' TBGDP feeds the team GIDP column and the team runs-created figure, where it
                    ' counts against times on base and adds to outs.
                    TBGDP(DofhmCtr) = TBGDP(DofhmCtr) + L1BGDP
                    TBSacB(DofhmCtr) = TBSacB(DofhmCtr) + L1BSacB
                    TBSacF(DofhmCtr) = TBSacF(DofhmCtr) + L1BSacF

                    ' The alternate colours are used when HalfMatch has just turned True.
                    If HalfMatch Then
                        ' The "#.000" formats put no digit before the point, so 0 prints as .000
                        ' and 0.3 as .300. Values of 1 or more keep their integer part, as in an
                        ' OPS of 1.045.
                        PrintLine(PageNum, "<TR BGCOLOR=""#" & AltDataLineColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """>" & PlayerName & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & PlayerBats & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BGames & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BABs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BRuns & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHits & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHits + L1B2Bs + L1B3Bs * 2 + L1BHRs * 3 & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1B2Bs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1B3Bs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHRs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BRBIs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BSacB & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BSacF & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BBHP & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BBBs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BKs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BSBs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BCSs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BGDP & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BErrs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(OBP, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(OPS, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(TAve, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(HRPct, "###.000%") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ABperHR, "###.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SBPct, "###.000%") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(RC27, "####.000") & "</FONT></TD></TR>")
                    Else
                        ' This branch prints RC27 with "#.000" while the alternate branch uses
                        ' "####.000". Extra # placeholders add no padding, so both give the same
                        ' text, such as 7.115.
                        PrintLine(PageNum, "<TR BGCOLOR=""#" & DataLineColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """>" & PlayerName & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & PlayerBats & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BGames & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BABs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BRuns & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHits & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHits + L1B2Bs + L1B3Bs * 2 + L1BHRs * 3 & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1B2Bs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1B3Bs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHRs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BRBIs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BSacB & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BSacF & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BBHP & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BBBs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BKs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BSBs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BCSs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BGDP & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BErrs & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(OBP, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(OPS, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(TAve, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(HRPct, "###.000%") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ABperHR, "###.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SBPct, "###.000%") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(RC27, "#.000") & "</FONT></TD></TR>")
                    End If
                End If
            Next
            ' The overall table is closed before the split tables start, since each split is its
            ' own TABLE with its own column count.
            PrintLine(PageNum, "</TABLE>")

            ' Two line breaks put space between the overall table and the split tables.
            PrintLine(PageNum, "<BR><BR>")
            PrintLine(PageNum, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=" & Cellpadding & " CELLSPACING=" & CellSpacing & ">")
            ' COLSPAN=14 matches the 14 cells of the split header and of each split data row.
            PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD COLSPAN=14 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTextColor & """>Left Splits</FONT></B></TD>")
            ' There are fourteen header cells: name, the blank bats cell, then twelve stat
            ' columns.
            PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Name</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """></FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>H</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SO</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BA</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SLG</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ISO</FONT></B></TD></TR>")
            ' The second scan, for left-handed pitchers, reads the same rows in the same order, so
            ' batters appear in the same sequence in all three tables.
            For LCtr = 0 To ds.Tables(bat).Rows.Count - 1
                ' The match is the same name-and-league rule as in the overall pass, so the same
                ' batters appear here.
                If ds.Tables(bat).Rows(LCtr).Item("BTmNam").ToString = TeamGamesName(DofhmCtr) AndAlso ds.Tables(bat).Rows(LCtr).Item("BLeague").ToString = TeamGamesLeague(DofhmCtr) Then
                    ' When a team has an odd number of batters, the left table starts on the
                    ' opposite colour from the overall table.
                    HalfMatch = Not (HalfMatch)
                    PlayerLeague = ds.Tables(bat).Rows(LCtr).Item("BLeague").ToString
                    PlayerName = ds.Tables(bat).Rows(LCtr).Item("BNam").ToString
                    PlayerBats = ds.Tables(bat).Rows(LCtr).Item("BBats").ToString
                    ' Every column is parsed again in this pass, so any row that would fail here
                    ' has already failed in the overall pass.
                    L1BGameCtr = CDbl(ds.Tables(bat).Rows(LCtr).Item("BGameCtr").ToString)
                    L1BGames = CDbl(ds.Tables(bat).Rows(LCtr).Item("BGames").ToString)
                    L1BABs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BABs").ToString)
                    L1BABsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("BABsRHP").ToString)
                    L1BABsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("BABsLHP").ToString)
                    L1BRuns = CDbl(ds.Tables(bat).Rows(LCtr).Item("BRuns").ToString)
                    L1BHits = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHits").ToString)
                    L1BHitsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHitsRHP").ToString)
                    L1BHitsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHitsLHP").ToString)
                    L1BRBIs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BRBIs").ToString)
                    L1B2Bs = CDbl(ds.Tables(bat).Rows(LCtr).Item("B2Bs").ToString)
                    L1B2BsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("B2BsRHP").ToString)
                    L1B2BsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("B2BsLHP").ToString)
                    L1B3Bs = CDbl(ds.Tables(bat).Rows(LCtr).Item("B3Bs").ToString)
                    L1B3BsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("B3BsRHP").ToString)
                    L1B3BsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("B3BsLHP").ToString)
                    L1BHRs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHRs").ToString)
                    L1BHRsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHRsRHP").ToString)
                    L1BHRsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHRsLHP").ToString)
                    L1BSBs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BSBs").ToString)
                    L1BCSs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BCSs").ToString)
                    L1BBBs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BBBs").ToString)
                    L1BBBsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("BBBsRHP").ToString)
                    L1BBBsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("BBBsLHP").ToString)
                    L1BBHP = CDbl(ds.Tables(bat).Rows(LCtr).Item("BHB").ToString)
                    L1BKs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BKs").ToString)
                    L1BKsR = CDbl(ds.Tables(bat).Rows(LCtr).Item("BKsRHP").ToString)
                    L1BKsL = CDbl(ds.Tables(bat).Rows(LCtr).Item("BKsLHP").ToString)
                    L1BErrs = CDbl(ds.Tables(bat).Rows(LCtr).Item("BErrs").ToString)
                    L1BStreak = CDbl(ds.Tables(bat).Rows(LCtr).Item("BStreak").ToString)
                    L1BGDP = CDbl(ds.Tables(bat).Rows(LCtr).Item("BGDP").ToString)
                    L1BSacB = CDbl(ds.Tables(bat).Rows(LCtr).Item("BSacB").ToString)
                    L1BSacF = CDbl(ds.Tables(bat).Rows(LCtr).Item("BSacF").ToString)

                    If (L1BSBs + L1BCSs) > 0 Then
                        SBPct = L1BSBs / (L1BSBs + L1BCSs)
                    Else
                        SBPct = 0
                    End If
                    ' The left split uses only the LHP columns for at-bats, hits and extra-base
                    ' hits. A batter with no at-bats against left-handers shows .000 for BA, SLG
                    ' and ISO.
                    If L1BABsL > 0 Then
                        ' Example: 30 hits in 100 at-bats against left-handers give .300.
                        Ave = L1BHitsL / L1BABsL
                        ' This uses the same total-bases rule as the overall line, applied to the
                        ' LHP hits, doubles, triples and homers.
                        SLG = (L1BHitsL + L1B2BsL + L1B3BsL * 2 + L1BHRsL * 3) / L1BABsL
                        ' Same ISO rule as the overall line, applied to the LHP counts: split
                        ' total bases minus split hits, over split at-bats.
                        ISO = (L1BHitsL + L1B2BsL + L1B3BsL * 2 + L1BHRsL * 3 - L1BHitsL) / L1BABsL
                    Else
                        Ave = 0
                        SLG = 0
                        ISO = 0
                    End If
                    ' The left OBP adds LHP hits and walks to the overall HBP and sacrifice flies,
                    ' since there are no split columns for those. Example: 30 H, 10 BB and 2 HBP
                    ' over 100 AB + 10 + 2 + 1 SF give 42/113 ≈ .372.
                    If (L1BABsL + L1BBBsL + L1BBHP + L1BSacF) > 0 Then
                        OBP = (L1BHitsL + L1BBBsL + L1BBHP) / (L1BABsL + L1BBBsL + L1BBHP + L1BSacF)
                    Else
                        OBP = 0
                    End If

                    ' The colour follows HalfMatch, as it does in the overall table.
                    If HalfMatch Then
                        ' The G column here shows overall games, since there is no per-split game
                        ' count.
                        PrintLine(PageNum, "<TR BGCOLOR=""#" & AltDataLineColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """>" & PlayerName & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & PlayerBats & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BGames & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BABsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHitsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHitsL + L1B2BsL + L1B3BsL * 2 + L1BHRsL * 3 & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1B2BsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1B3BsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHRsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BBBsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BKsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
                    Else
                        ' This row has the same cells as the alternate branch, in the plain data
                        ' colours.
                        PrintLine(PageNum, "<TR BGCOLOR=""#" & DataLineColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """>" & PlayerName & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & PlayerBats & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BGames & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BABsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHitsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHitsL + L1B2BsL + L1B3BsL * 2 + L1BHRsL * 3 & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1B2BsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1B3BsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHRsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BBBsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BKsL & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
                    End If
                End If
            Next
            ' This closes the left-split table.
            PrintLine(PageNum, "</TABLE>")

            PrintLine(PageNum, "<BR><BR>")
            ' The right-split table repeats the left-split layout and width.
            PrintLine(PageNum, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=" & Cellpadding & " CELLSPACING=" & CellSpacing & ">")
            ' COLSPAN=14 spans the same fourteen cells as the left-split table's header and rows.
            PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD COLSPAN=14 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTextColor & """>Right Splits</FONT></B></TD>")
            ' The header cells match the left-split header one for one, so both split tables line
            ' up in the same columns.
            PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Name</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """></FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>H</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BB</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SO</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BA</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SLG</FONT></B></TD>" & _
                "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ISO</FONT></B></TD></TR>")
            ' The third scan, for right-handed pitchers, again reads the same rows in the same
            ' order as the overall table.
            For RCtr = 0 To ds.Tables(bat).Rows.Count - 1
                ' The same match rule again gives the third table the same batter order as the
                ' first two.
                If ds.Tables(bat).Rows(RCtr).Item("BTmNam").ToString = TeamGamesName(DofhmCtr) AndAlso ds.Tables(bat).Rows(RCtr).Item("BLeague").ToString = TeamGamesLeague(DofhmCtr) Then
                    ' The toggle flips for each printed row here too, and its final state carries
                    ' into the next team's page.
                    HalfMatch = Not (HalfMatch)
                    PlayerLeague = ds.Tables(bat).Rows(RCtr).Item("BLeague").ToString
                    PlayerName = ds.Tables(bat).Rows(RCtr).Item("BNam").ToString
                    PlayerBats = ds.Tables(bat).Rows(RCtr).Item("BBats").ToString
                    L1BGameCtr = CDbl(ds.Tables(bat).Rows(RCtr).Item("BGameCtr").ToString)
                    L1BGames = CDbl(ds.Tables(bat).Rows(RCtr).Item("BGames").ToString)
                    L1BABs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BABs").ToString)
                    L1BABsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("BABsRHP").ToString)
                    L1BABsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("BABsLHP").ToString)
                    L1BRuns = CDbl(ds.Tables(bat).Rows(RCtr).Item("BRuns").ToString)
                    L1BHits = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHits").ToString)
                    L1BHitsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHitsRHP").ToString)
                    L1BHitsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHitsLHP").ToString)
                    L1BRBIs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BRBIs").ToString)
                    L1B2Bs = CDbl(ds.Tables(bat).Rows(RCtr).Item("B2Bs").ToString)
                    L1B2BsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("B2BsRHP").ToString)
                    L1B2BsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("B2BsLHP").ToString)
                    L1B3Bs = CDbl(ds.Tables(bat).Rows(RCtr).Item("B3Bs").ToString)
                    L1B3BsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("B3BsRHP").ToString)
                    L1B3BsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("B3BsLHP").ToString)
                    L1BHRs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHRs").ToString)
                    L1BHRsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHRsRHP").ToString)
                    L1BHRsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHRsLHP").ToString)
                    L1BSBs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BSBs").ToString)
                    L1BCSs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BCSs").ToString)
                    L1BBBs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BBBs").ToString)
                    L1BBBsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("BBBsRHP").ToString)
                    L1BBBsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("BBBsLHP").ToString)
                    L1BBHP = CDbl(ds.Tables(bat).Rows(RCtr).Item("BHB").ToString)
                    L1BKs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BKs").ToString)
                    L1BKsR = CDbl(ds.Tables(bat).Rows(RCtr).Item("BKsRHP").ToString)
                    L1BKsL = CDbl(ds.Tables(bat).Rows(RCtr).Item("BKsLHP").ToString)
                    L1BErrs = CDbl(ds.Tables(bat).Rows(RCtr).Item("BErrs").ToString)
                    L1BStreak = CDbl(ds.Tables(bat).Rows(RCtr).Item("BStreak").ToString)
                    L1BGDP = CDbl(ds.Tables(bat).Rows(RCtr).Item("BGDP").ToString)
                    L1BSacB = CDbl(ds.Tables(bat).Rows(RCtr).Item("BSacB").ToString)
                    L1BSacF = CDbl(ds.Tables(bat).Rows(RCtr).Item("BSacF").ToString)

                    If (L1BSBs + L1BCSs) > 0 Then
                        SBPct = L1BSBs / (L1BSBs + L1BCSs)
                    Else
                        SBPct = 0
                    End If
                    ' The right split uses only the RHP columns. A batter with no at-bats against
                    ' right-handers shows .000 for BA, SLG and ISO.
                    If L1BABsR > 0 Then
                        ' Example: 90 hits in 300 at-bats against right-handers give .300.
                        Ave = L1BHitsR / L1BABsR
                        SLG = (L1BHitsR + L1B2BsR + L1B3BsR * 2 + L1BHRsR * 3) / L1BABsR
                        ' Split ISO is RHP total bases minus RHP hits, over RHP at-bats.
                        ISO = (L1BHitsR + L1B2BsR + L1B3BsR * 2 + L1BHRsR * 3 - L1BHitsR) / L1BABsR
                    Else
                        Ave = 0
                        SLG = 0
                        ISO = 0
                    End If
                    ' The right OBP pairs RHP hits and walks with the overall HBP and sacrifice
                    ' flies, as the left side does.
                    If (L1BABsR + L1BBBsR + L1BBHP + L1BSacF) > 0 Then
                        OBP = (L1BHitsR + L1BBBsR + L1BBHP) / (L1BABsR + L1BBBsR + L1BBHP + L1BSacF)
                    Else
                        OBP = 0
                    End If

                    ' When a team has an odd number of batters, this table's starting colour is
                    ' the opposite of the left table's.
                    If HalfMatch Then
                        ' Split AB, H, TB, 2B, 3B, HR, BB and SO all come from the RHP columns,
                        ' while G still shows overall games.
                        PrintLine(PageNum, "<TR BGCOLOR=""#" & AltDataLineColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """>" & PlayerName & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & PlayerBats & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BGames & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BABsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHitsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHitsR + L1B2BsR + L1B3BsR * 2 + L1BHRsR * 3 & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1B2BsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1B3BsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BHRsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BBBsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & L1BKsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
                    Else
                        ' This is the plain-colour version of the same right-split row.
                        PrintLine(PageNum, "<TR BGCOLOR=""#" & DataLineColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """>" & PlayerName & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & PlayerBats & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BGames & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BABsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHitsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHitsR + L1B2BsR + L1B3BsR * 2 + L1BHRsR * 3 & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1B2BsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1B3BsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BHRsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BBBsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & L1BKsR & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                        "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
                    End If
                End If
            Next
            ' This closes the right-split table, the last table on the page.
            PrintLine(PageNum, "</TABLE>")
            ' This closes the FONT tag opened before the overall table.
            PrintLine(PageNum, "</FONT>")
            PrintLine(PageNum, "</BODY>")
            ' The page's HTML is complete here, and the file is closed next so that the next
            ' team's page can take a file number.
            PrintLine(PageNum, "</HTML>")
            ' Closing here flushes the page to disk and frees the number for the next team's page.
            FileClose(PageNum)
        Next

        ' The summary page is written after all team pages because it reads the TB totals those
        ' pages built up.
        ProgressLabel.Text = "Creating Team Batting Report Page..."
        ' DoEvents lets the new label show before the summary is written.
        System.Windows.Forms.Application.DoEvents()
        ' The previous page was closed at the end of its iteration, so FreeFile may return the
        ' same number again.
        PageNum = FreeFile()
        ' The summary always goes to TeamBattingReport.html in webDir and replaces any earlier
        ' copy.
        FileOpen(PageNum, StatStructures.webDir & "TeamBattingReport.html", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
        ' The summary page mirrors a team page's three tables, with one row per team instead of
        ' one per batter.
        PrintLine(PageNum, "<HTML>")
        PrintLine(PageNum, "<HEAD><TITLE>Team Batting Totals Report</TITLE></HEAD>")
        ' It uses the same page, text and link colours as the team pages.
        PrintLine(PageNum, "<BODY BGCOLOR=""#" & PageBackColor & """ LINK=""#" & LinksColor & """ VLINK=""#" & LinksColor & """ TEXT=""#" & PageTextColor & """>")
        PrintLine(PageNum, "<FONT FACE=""Tahoma"">")
        ' PageWidth is used again for the 30-column overall team table.
        PrintLine(PageNum, "<TABLE WIDTH=" & PageWidth & " BORDER=0 CELLBORDER=0 CELLPADDING=" & Cellpadding & " CELLSPACING=" & CellSpacing & ">")
        ' COLSPAN=30 matches the thirty header cells that follow and the thirty cells in each team
        ' row.
        PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD COLSPAN=30 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTextColor & """>Overall</FONT></B></TD>")
        ' The first header says Team instead of Name. The second is blank, over the single space
        ' that each team row writes in that cell.
        PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Team</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """></FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>R</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>H</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>RBI</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SH</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SF</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SO</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>CS</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>GIDP</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ERR</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BA</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>OBP</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>OPS</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TAve</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SLG</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ISO</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR%</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB/HR</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SB%</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>RC/27</FONT></B></TD></TR>")
        ' A team with no matching batting rows keeps an empty TBTmNam and zero totals. It still
        ' gets a row in each summary table, with every rate at .000.
        For TeamCtr = 0 To TeamGamesCtr - 1
            ' The summary's striping starts from wherever the last team page left HalfMatch.
            HalfMatch = Not (HalfMatch)
            ' Team rates are worked out again from the summed counts, not averaged from the player
            ' rates. For example, batters at 1 for 1 and 0 for 99 give a team average of 1/100 =
            ' .010, not the mean of .500.
            If TBSBs(TeamCtr) + TBCSs(TeamCtr) > 0 Then
                ' Example: 80 SB and 20 CS give 0.8, which prints as 80.000%.
                SBPct = TBSBs(TeamCtr) / (TBSBs(TeamCtr) + TBCSs(TeamCtr))
            Else
                SBPct = 0
            End If
            If TBHRs(TeamCtr) > 0 Then
                ' Example: 5500 AB and 150 HR give 36.667 at-bats per homer.
                ABperHR = TBABs(TeamCtr) / TBHRs(TeamCtr)
            Else
                ABperHR = 0
            End If
            ' With zero team at-bats, BA, SLG, ISO and HR% are left at 0 instead of dividing by
            ' zero.
            If TBABs(TeamCtr) > 0 Then
                ' Example: 1400 hits in 5500 at-bats give 0.2545, which prints as .255.
                Ave = TBHits(TeamCtr) / TBABs(TeamCtr)
                SLG = (TBHits(TeamCtr) + TB2Bs(TeamCtr) + TB3Bs(TeamCtr) * 2 + TBHRs(TeamCtr) * 3) / TBABs(TeamCtr)
                ISO = (TBHits(TeamCtr) + TB2Bs(TeamCtr) + TB3Bs(TeamCtr) * 2 + TBHRs(TeamCtr) * 3 - TBHits(TeamCtr)) / TBABs(TeamCtr)
                ' HR% is the team's home runs as a share of at-bats. For example, 150 in 5500 is
                ' 0.02727, which prints as 2.727%.
                HRPct = TBHRs(TeamCtr) / TBABs(TeamCtr)
            Else
                Ave = 0
                SLG = 0
                ISO = 0
                HRPct = 0
            End If
            ' This is the same denominator as the batter OBP: AB, BB, HBP and SF, with sacrifice
            ' bunts left out.
            If TBABs(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr) + TBSacF(TeamCtr) > 0 Then
                OBP = (TBHits(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr)) / (TBABs(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr) + TBSacF(TeamCtr))
            Else
                OBP = 0
            End If
            ' Team OPS is the sum of the two team rates, not a sum or average of the batters' OPS
            ' values.
            OPS = SLG + OBP
            ' Team TAve uses the same numerator and denominator as the batter version, built from
            ' the summed counts.
            If TBCSs(TeamCtr) + TBABs(TeamCtr) - TBHits(TeamCtr) > 0 Then
                TAve = (TBHits(TeamCtr) + TB2Bs(TeamCtr) + TB3Bs(TeamCtr) * 2 + TBHRs(TeamCtr) * 3 + TBSBs(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr)) / (TBCSs(TeamCtr) + TBABs(TeamCtr) - TBHits(TeamCtr))
            Else
                TAve = 0
            End If
            ' Same RC27 rule as the player line, applied to the team sums: 0 whenever the
            ' denominator or the out count is not positive.
            If TBABs(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr) + TBSacB(TeamCtr) + TBSacF(TeamCtr) > 0 Then
                ' These are reset for each team so no value carries over from the previous row.
                TeamRC = 0
                TeamTB = 0
                TeamOuts = 0
                ' This is the team's total bases, the same expression that is printed in the TB
                ' column.
                TeamTB = TBHits(TeamCtr) + TB2Bs(TeamCtr) + TB3Bs(TeamCtr) * 2 + TBHRs(TeamCtr) * 3
                TeamRC = (TBHits(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr) - TBCSs(TeamCtr) - TBGDP(TeamCtr)) * (TeamTB + 0.26 * (TBBBs(TeamCtr) + TBBHP(TeamCtr)) + 0.52 * (TBSacB(TeamCtr) + TBSacF(TeamCtr) + TBSBs(TeamCtr))) / (TBABs(TeamCtr) + TBBBs(TeamCtr) + TBBHP(TeamCtr) + TBSacB(TeamCtr) + TBSacF(TeamCtr))
                ' Team outs are AB less hits, plus CS, sacrifices and double plays, exactly as for
                ' a batter.
                TeamOuts = TBABs(TeamCtr) - TBHits(TeamCtr) + TBCSs(TeamCtr) + TBSacB(TeamCtr) + TBSacF(TeamCtr) + TBGDP(TeamCtr)
                If TeamOuts > 0 Then
                    RC27 = TeamRC / TeamOuts * 27
                Else
                    RC27 = 0
                End If
            Else
                RC27 = 0
            End If
            ' InsertPos falls back to 0 for each team unless the search below finds a match.
            InsertPos = 0
            ' The search runs over TeamGamesCtr rows of teamGames, so teamGames must hold at least
            ' that many rows, or the index goes out of range.
            For TeamGamesPos = 0 To TeamGamesCtr - 1
                ' teamGames is used as a two-column table: column 0 is matched against the team
                ' name, and column 1 is printed under G. When no entry matches, InsertPos stays 0
                ' and the first entry's game count is shown for this team.
                If TBTmNam(TeamCtr) = teamGames(TeamGamesPos, 0) Then
                    ' Only the first matching row counts, since Exit For skips any later row with
                    ' the same name.
                    InsertPos = TeamGamesPos
                    Exit For
                End If
            Next
            ' Team rows switch colours the same way as batter rows, through the shared HalfMatch.
            If HalfMatch Then
                ' The team link points to "<team>.html" in the same folder, so an empty TBTmNam
                ' gives a link to ".html". The second cell holds a single space under the blank
                ' header.
                PrintLine(PageNum, "<TR BGCOLOR=""#" & AltDataLineColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """><A HREF=""" & TBTmNam(TeamCtr) & ".html"">" & TBTmNam(TeamCtr) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """> </FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & teamGames(InsertPos, 1) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBABs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBRuns(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHits(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHits(TeamCtr) + TB2Bs(TeamCtr) + TB3Bs(TeamCtr) * 2 + TBHRs(TeamCtr) * 3 & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TB2Bs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TB3Bs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHRs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBRBIs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBSacB(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBSacF(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBBHP(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBBBs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBKs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBSBs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBCSs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBGDP(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBErrs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(OBP, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(OPS, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(TAve, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(HRPct, "###.000%") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ABperHR, "###.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SBPct, "###.000%") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(RC27, "####.000") & "</FONT></TD></TR>")
            Else
                ' This is the plain-colour version of the team row. RC27 again uses "#.000", which
                ' prints the same text as the other branch.
                PrintLine(PageNum, "<TR BGCOLOR=""#" & DataLineColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """><A HREF=""" & TBTmNam(TeamCtr) & ".html"">" & TBTmNam(TeamCtr) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """> </FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & teamGames(InsertPos, 1) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBABs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBRuns(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHits(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHits(TeamCtr) + TB2Bs(TeamCtr) + TB3Bs(TeamCtr) * 2 + TBHRs(TeamCtr) * 3 & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TB2Bs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TB3Bs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHRs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBRBIs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBSacB(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBSacF(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBBHP(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBBBs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBKs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBSBs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBCSs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBGDP(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBErrs(TeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(OBP, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(OPS, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(TAve, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(HRPct, "###.000%") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ABperHR, "###.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SBPct, "###.000%") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(RC27, "#.000") & "</FONT></TD></TR>")
            End If
        Next
        ' This closes the overall team table.
        PrintLine(PageNum, "</TABLE>")

        PrintLine(PageNum, "<BR><BR>")
        ' The split team tables use the full window width, like the split tables on the team
        ' pages.
        PrintLine(PageNum, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=" & Cellpadding & " CELLSPACING=" & CellSpacing & ">")
        ' Fourteen columns match the team split rows below.
        PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD COLSPAN=14 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTextColor & """>Left Splits</FONT></B></TD>")
        ' The split header lists the same fourteen columns as a team page's split table, with Team
        ' in place of Name.
        PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Team</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """></FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>H</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SO</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BA</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SLG</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ISO</FONT></B></TD></TR>")

        ' The left-split team rows use the LHP totals summed during the overall pass, not a new
        ' scan of the batting table.
        For LTeamCtr = 0 To TeamGamesCtr - 1
            ' HalfMatch continues from the overall team table, so an odd team count flips this
            ' table's starting colour.
            HalfMatch = Not (HalfMatch)
            If TBSBs(LTeamCtr) + TBCSs(LTeamCtr) > 0 Then
                SBPct = TBSBs(LTeamCtr) / (TBSBs(LTeamCtr) + TBCSs(LTeamCtr))
            Else
                SBPct = 0
            End If
            ' Team left-split rates come from the summed LHP counts, and stay 0 when the team has
            ' no at-bats against left-handers.
            If TBABsL(LTeamCtr) > 0 Then
                ' Example: 400 hits in 1600 at-bats against left-handers give .250.
                Ave = TBHitsL(LTeamCtr) / TBABsL(LTeamCtr)
                SLG = (TBHitsL(LTeamCtr) + TB2BsL(LTeamCtr) + TB3BsL(LTeamCtr) * 2 + TBHRsL(LTeamCtr) * 3) / TBABsL(LTeamCtr)
                ISO = (TBHitsL(LTeamCtr) + TB2BsL(LTeamCtr) + TB3BsL(LTeamCtr) * 2 + TBHRsL(LTeamCtr) * 3 - TBHitsL(LTeamCtr)) / TBABsL(LTeamCtr)
            Else
                Ave = 0
                SLG = 0
                ISO = 0
            End If
            ' The left team OBP combines LHP hits and walks with the whole-season HBP and SF
            ' totals.
            If TBABsL(LTeamCtr) + TBBBsL(LTeamCtr) + TBBHP(LTeamCtr) + TBSacF(LTeamCtr) > 0 Then
                OBP = (TBHitsL(LTeamCtr) + TBBBsL(LTeamCtr) + TBBHP(LTeamCtr)) / (TBABsL(LTeamCtr) + TBBBsL(LTeamCtr) + TBBHP(LTeamCtr) + TBSacF(LTeamCtr))
            Else
                OBP = 0
            End If

            ' This is reset for each team, and the lookup below repeats the overall table's
            ' search.
            LInsertPos = 0
            For LTeamGamesPos = 0 To TeamGamesCtr - 1
                ' Same teamGames lookup as at 783: column 0 is compared with the team name, and
                ' the first entry is used when nothing matches.
                If TBTmNam(LTeamCtr) = teamGames(LTeamGamesPos, 0) Then
                    LInsertPos = LTeamGamesPos
                    Exit For
                End If
            Next
            If HalfMatch Then
                ' Split rows print the LHP sums, while the G cell still comes from teamGames and
                ' so shows the team's full game count.
                PrintLine(PageNum, "<TR BGCOLOR=""#" & AltDataLineColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """><A HREF=""" & TBTmNam(LTeamCtr) & ".html"">" & TBTmNam(LTeamCtr) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """> </FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & teamGames(LInsertPos, 1) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBABsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHitsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHitsL(LTeamCtr) + TB2BsL(LTeamCtr) + TB3BsL(LTeamCtr) * 2 + TBHRsL(LTeamCtr) * 3 & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TB2BsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TB3BsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHRsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBBBsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBKsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
            Else
                ' This is the plain-colour version of the left-split team row.
                PrintLine(PageNum, "<TR BGCOLOR=""#" & DataLineColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """><A HREF=""" & TBTmNam(LTeamCtr) & ".html"">" & TBTmNam(LTeamCtr) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """> </FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & teamGames(LInsertPos, 1) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBABsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHitsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHitsL(LTeamCtr) + TB2BsL(LTeamCtr) + TB3BsL(LTeamCtr) * 2 + TBHRsL(LTeamCtr) * 3 & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TB2BsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TB3BsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHRsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBBBsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBKsL(LTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
            End If
        Next
        ' This closes the left-split team table.
        PrintLine(PageNum, "</TABLE>")

        PrintLine(PageNum, "<BR><BR>")
        ' The right-split team table uses the same width and spacing as the left.
        PrintLine(PageNum, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=" & Cellpadding & " CELLSPACING=" & CellSpacing & ">")
        PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD COLSPAN=14 ALIGN=CENTER><B><FONT COLOR=""#" & TitleTextColor & """>Right Splits</FONT></B></TD>")
        ' These are the same fourteen headers as in the left-split team table.
        PrintLine(PageNum, "<TR BGCOLOR=""#" & TitleColor & """><TD><B><FONT COLOR=""#" & TitleTextColor & """>Team</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """></FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>G</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>AB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>H</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>TB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>2B</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>3B</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>HR</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BB</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SO</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>BA</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>SLG</FONT></B></TD>" & _
                     "<TD ALIGN=RIGHT><B><FONT COLOR=""#" & TitleTextColor & """>ISO</FONT></B></TD></TR>")

        ' The right-split team rows use the RHP totals summed during the overall pass.
        For RTeamCtr = 0 To TeamGamesCtr - 1
            ' HalfMatch flips once per team, continuing from the left-split table.
            HalfMatch = Not (HalfMatch)
            If TBSBs(RTeamCtr) + TBCSs(RTeamCtr) > 0 Then
                SBPct = TBSBs(RTeamCtr) / (TBSBs(RTeamCtr) + TBCSs(RTeamCtr))
            Else
                SBPct = 0
            End If
            If TBABsR(RTeamCtr) > 0 Then
                ' Example: 1000 hits in 3900 RHP at-bats give 0.2564, which prints as .256.
                Ave = TBHitsR(RTeamCtr) / TBABsR(RTeamCtr)
                SLG = (TBHitsR(RTeamCtr) + TB2BsR(RTeamCtr) + TB3BsR(RTeamCtr) * 2 + TBHRsR(RTeamCtr) * 3) / TBABsR(RTeamCtr)
                ' Split team ISO is RHP total bases minus RHP hits, over RHP at-bats.
                ISO = (TBHitsR(RTeamCtr) + TB2BsR(RTeamCtr) + TB3BsR(RTeamCtr) * 2 + TBHRsR(RTeamCtr) * 3 - TBHitsR(RTeamCtr)) / TBABsR(RTeamCtr)
            Else
                Ave = 0
                SLG = 0
                ISO = 0
            End If
            ' The right team OBP uses RHP hits and walks with the whole-season HBP and SF totals.
            If TBABsR(RTeamCtr) + TBBBsR(RTeamCtr) + TBBHP(RTeamCtr) + TBSacF(RTeamCtr) > 0 Then
                OBP = (TBHitsR(RTeamCtr) + TBBBsR(RTeamCtr) + TBBHP(RTeamCtr)) / (TBABsR(RTeamCtr) + TBBBsR(RTeamCtr) + TBBHP(RTeamCtr) + TBSacF(RTeamCtr))
            Else
                OBP = 0
            End If

            ' This is reset for each team before the teamGames search.
            RInsertPos = 0
            For RTeamGamesPos = 0 To TeamGamesCtr - 1
                ' Same teamGames lookup as at 783, with the same fallback to the first entry.
                If TBTmNam(RTeamCtr) = teamGames(RTeamGamesPos, 0) Then
                    RInsertPos = RTeamGamesPos
                    Exit For
                End If
            Next
            If HalfMatch Then
                ' In the right-split row, every count comes from the RHP sums, and G comes from
                ' teamGames.
                PrintLine(PageNum, "<TR BGCOLOR=""#" & AltDataLineColor & """><TD><FONT COLOR=""#" & AltDataLineTextColor & """><A HREF=""" & TBTmNam(RTeamCtr) & ".html"">" & TBTmNam(RTeamCtr) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """> </FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & teamGames(RInsertPos, 1) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBABsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHitsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHitsR(RTeamCtr) + TB2BsR(RTeamCtr) + TB3BsR(RTeamCtr) * 2 + TBHRsR(RTeamCtr) * 3 & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TB2BsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TB3BsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBHRsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBBBsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & TBKsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & AltDataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
            Else
                ' This is the plain-colour version of the right-split team row.
                PrintLine(PageNum, "<TR BGCOLOR=""#" & DataLineColor & """><TD><FONT COLOR=""#" & DataLineTextColor & """><A HREF=""" & TBTmNam(RTeamCtr) & ".html"">" & TBTmNam(RTeamCtr) & "</A></FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """> </FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & teamGames(RInsertPos, 1) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBABsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHitsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHitsR(RTeamCtr) + TB2BsR(RTeamCtr) + TB3BsR(RTeamCtr) * 2 + TBHRsR(RTeamCtr) * 3 & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TB2BsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TB3BsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBHRsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBBBsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & TBKsR(RTeamCtr) & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(Ave, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(SLG, "#.000") & "</FONT></TD>" & _
                "<TD ALIGN=RIGHT><FONT COLOR=""#" & DataLineTextColor & """>" & Format(ISO, "#.000") & "</FONT></TD></TR>")
            End If
        Next
        ' This closes the last table on the summary.
        PrintLine(PageNum, "</TABLE>")
        ' This ends the FONT tag opened after BODY.
        PrintLine(PageNum, "</FONT>")
        PrintLine(PageNum, "</BODY>")
        ' The summary's HTML is complete here, and the file is closed next.
        PrintLine(PageNum, "</HTML>")
        ' Closing here flushes the summary page to disk and frees its file number.
        FileClose(PageNum)

    End Sub

#End Region

End Class
