' Writes the pitching pages as HTML: one page per team that lists its pitchers, then one summary
' page with a row for each team. DoPitchingReports first collects distinct name and league pairs
' from the Vnam/Vleague and Hnam/Hleague columns of ds.Tables(stat). For each pair it then scans
' every row of ds.Tables(pit), writes the matching pitchers and adds their counts into total
' arrays indexed like the team list. The summary page is written only after all team pages,
' because it reads those totals. Colours come from the form's report colour settings through
' GetColorAsText.
Imports ADODB

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method needs ds, stat, pit and webDir to be set. webDir is joined directly onto each
    ''' file name, so it must already end in a path separator. Each page is opened for Output, so a
    ''' file with the same name is replaced.
    ''' </summary>
    Private Sub DoPitchingReports()
        ProgressLabel.Text = "Creating Pitching Reports..."
        ' DoEvents lets the form repaint, so the label text shows before the long loops hold the
        ' UI thread. The same pattern comes before each later stage.
        System.Windows.Forms.Application.DoEvents()

        Dim pitchinga As Boolean
        ' Holds the runtime file number from FreeFile and is reused for every page this method
        ' opens.
        Dim file As Integer = 0
        Dim ct1, ct2 As Integer
        Dim opTeamexists As Boolean
        ' ip ends as the IP column value in the usual tenths notation, and ipf as the leftover
        ' thirds. Both are recomputed for each row read.
        Dim ip, ipf As Double
        ' The true innings that the rates divide by, thirds as fractions.
        Dim innings As Double
        Dim tname, num As String
        ' Values for the current pitcher row. They are Doubles because every column is read
        ' through CDbl.
        Dim pg, pgs, pcg, pshut, pinn, p3rd As Double
        Dim pr, per, ph, p2bs, p3bs, phr As Double
        Dim pbb, phb, pso, pwin, ploss, psave, pbs, pbf As Double
        Dim teamLg(), tteams(), tpos(), tempteams() As String
        ' Per-team totals, one slot for each entry of sTeamNames at the same index. The summary
        ' page reads them.
        Dim zip(), zg(), zgs(), zcg(), zshut(), zinn(), z3rd() As Double
        Dim zr(), zer(), zh(), z2bs(), z3bs(), zhr(), zbb() As Double
        Dim zhb(), zso(), zwin(), zloss(), zsave(), zbs(), zbf() As Double
        ' Formatted rate strings, overwritten before each row is printed.
        Dim eraavg, so9avg, teambattingavgop, teamwhip As String

        'arrays
        Dim sTeamNames(0) As String
        ' sTeamNames and sTeamLgs are parallel arrays. A team is the pair at one index, so the
        ' same name in two leagues gives two entries.
        Dim sTeamLgs(0) As String

        'variables
        Dim teamcount As Integer = 0
        ' The two flags record whether the visiting pair and the home pair of the current row are
        ' already listed. Both are reset for each row.
        Dim curteamexists As Boolean = False
        opTeamexists = False
        ip = 0
        ipf = 0
        tname = ""
        num = ""
        pg = 0
        pgs = 0
        pcg = 0
        pshut = 0
        pinn = 0
        p3rd = 0
        pr = 0
        per = 0
        ph = 0
        p2bs = 0
        p3bs = 0
        phr = 0
        pbb = 0
        phb = 0
        pso = 0
        pwin = 0
        ploss = 0
        psave = 0
        pbs = 0
        pbf = 0

        Dim pColor As String = GetColorAsText(PitchingReportPageBackColor)
        Dim pColorText As String = GetColorAsText(PitchingReportPageTextColor)
        Dim olbackcolor As String = GetColorAsText(PitchingReportTitleBackColor)
        Dim oltextcolor As String = GetColorAsText(PitchingReportTitleTextColor)
        Dim edbackcolor As String = GetColorAsText(PitchingReportDataLineBackColor)
        Dim edtextcolor As String = GetColorAsText(PitchingReportDataLineTextColor)
        Dim odbackcolor As String = GetColorAsText(PitchingReportAltDataLineBackColor)
        Dim odtextcolor As String = GetColorAsText(PitchingReportAltDataLineTextColor)
        Dim mLinkColor As String = GetColorAsText(PitchingReportLinkColor)

        'gather teams
        For nCtr As Integer = 0 To ds.Tables(stat).Rows.Count - 1
            ProgressLabel.Text = "Gathering Teams..."
            System.Windows.Forms.Application.DoEvents()
            curteamexists = False
            opTeamexists = False
            ' Linear search of the entries found so far. A match needs both the name and the
            ' league to be equal.
            For ct1 = 0 To teamcount - 1
                If ds.Tables(stat).Rows(nCtr)("Vnam").ToString = sTeamNames(ct1) AndAlso ds.Tables(stat).Rows(nCtr)("Vleague").ToString = sTeamLgs(ct1) Then
                    curteamexists = True
                End If
                If curteamexists Then Exit For
            Next
            ' The home pair is searched the same way. Both searches finish before either pair is
            ' added.
            For ct2 = 0 To teamcount - 1
                If ds.Tables(stat).Rows(nCtr)("Hnam").ToString = sTeamNames(ct2) AndAlso ds.Tables(stat).Rows(nCtr)("Hleague").ToString = sTeamLgs(ct2) Then
                    opTeamexists = True
                End If
                If opTeamexists Then Exit For
            Next
            ' ReDim Preserve grows both arrays by one and keeps earlier entries. Teams are listed
            ' in the order first seen, visitor before home. For example, A/X vs B/X puts A at 0
            ' and B at 1, and then B/X vs C/Y adds only C at 2. This order sets the order of the
            ' summary rows.
            If Not curteamexists Then
                ReDim Preserve sTeamNames(teamcount)
                ReDim Preserve sTeamLgs(teamcount)
                sTeamNames(teamcount) = ds.Tables(stat).Rows(nCtr)("Vnam").ToString
                sTeamLgs(teamcount) = ds.Tables(stat).Rows(nCtr)("Vleague").ToString
                teamcount += 1
            End If
            If Not opTeamexists Then
                ReDim Preserve sTeamNames(teamcount)
                ReDim Preserve sTeamLgs(teamcount)
                sTeamNames(teamcount) = ds.Tables(stat).Rows(nCtr)("Hnam").ToString
                sTeamLgs(teamcount) = ds.Tables(stat).Rows(nCtr)("Hleague").ToString
                teamcount += 1
            End If
        Next

        ' With no stat rows, teamcount is 0 and ReDim to -1 makes empty arrays. Both later loops
        ' are then skipped, and the summary page holds only its header.
        ReDim teamLg(teamcount - 1)
        ReDim tteams(teamcount - 1)
        ReDim tpos(teamcount - 1)
        ReDim tempteams(teamcount - 1)
        ReDim zip(teamcount - 1)
        ReDim zg(teamcount - 1)
        ReDim zgs(teamcount - 1)
        ReDim zcg(teamcount - 1)
        ReDim zshut(teamcount - 1)
        ReDim zinn(teamcount - 1)
        ReDim z3rd(teamcount - 1)
        ReDim zr(teamcount - 1)
        ReDim zer(teamcount - 1)
        ReDim zh(teamcount - 1)
        ReDim z2bs(teamcount - 1)
        ReDim z3bs(teamcount - 1)
        ReDim zhr(teamcount - 1)
        ReDim zbb(teamcount - 1)
        ReDim zhb(teamcount - 1)
        ReDim zso(teamcount - 1)
        ReDim zwin(teamcount - 1)
        ReDim zloss(teamcount - 1)
        ReDim zsave(teamcount - 1)
        ReDim zbs(teamcount - 1)
        ReDim zbf(teamcount - 1)

        eraavg = ""
        so9avg = ""
        teambattingavgop = ""
        teamwhip = ""
        ' Arrays made fresh by ReDim already hold zeros and Nothing. This loop also turns the
        ' string slots into empty strings.
        For ctr As Integer = 0 To teamcount - 1
            teamLg(ctr) = ""
            tteams(ctr) = ""
            tpos(ctr) = ""
            zg(ctr) = 0
            zgs(ctr) = 0
            zcg(ctr) = 0
            zshut(ctr) = 0
            zinn(ctr) = 0
            z3rd(ctr) = 0
            zr(ctr) = 0
            zer(ctr) = 0
            zh(ctr) = 0
            z2bs(ctr) = 0
            z3bs(ctr) = 0
            zhr(ctr) = 0
            zbb(ctr) = 0
            zhb(ctr) = 0
            zso(ctr) = 0
            zwin(ctr) = 0
            zloss(ctr) = 0
            zsave(ctr) = 0
            zbs(ctr) = 0
            zbf(ctr) = 0
        Next
        ' The stripe flag flips before each printed row. The first row printed after a reset is
        ' therefore True and uses the alternate colours.
        pitchinga = False
        For ctr As Integer = 0 To teamcount - 1
            ProgressLabel.Text = "Creating Pitching Reports For" & sTeamNames(ctr) & "..."
            System.Windows.Forms.Application.DoEvents()
            ' FreeFile returns an unused number. The file is closed at the end of each team's
            ' pass, so the number can be handed out again.
            file = FreeFile()
            ' The page name is the team name plus "-Pitching.html".
            FileOpen(file, webDir & sTeamNames(ctr) & "-Pitching.html", OpenMode.Output, OpenAccess.Write)
            PrintLine(file, "<HTML>")
            PrintLine(file, "<HEAD><TITLE>Season Recap</TITLE></HEAD>")
            PrintLine(file, "<BODY BGCOLOR=""#" & pColor & """ LINK=""#" & mLinkColor & """ VLINK=""#" & mLinkColor & """ TEXT=""#" & pColorText & """>")
            PrintLine(file, "<FONT FACE=""Tahoma"">")
            PrintLine(file, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
            ' The second header cell is empty. The data rows put PThrows there. Header and data
            ' rows both have 22 cells, so a column change must be made in all three lines.
            PrintLine(file, "<TR BGCOLOR=""#" & olbackcolor & """><TD><B><FONT COLOR=""#" & oltextcolor & """>Name</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """></FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>W</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>L</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>S</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>BS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>ERA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>G</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>GS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>CG</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>ShO</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>IP</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>H</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>R</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>ER</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>HR</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>HB</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>BB</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>SO</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>SO/9</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>Opp BA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>WHIP</FONT></B></TD></TR>")
            ' The whole pit table is scanned once per team, so work grows with teams times rows.
            ' Pitchers appear in table order.
            For nCtr As Integer = 0 To ds.Tables(pit).Rows.Count - 1
                ' Each column goes through ToString and then CDbl. A DBNull cell becomes an empty
                ' string, which CDbl rejects with InvalidCastException, so every column read here
                ' must hold a number. IP is worked out for each row before the team test.
                ip = CDbl(ds.Tables(pit).Rows(nCtr)("P3rds").ToString)
                ipf = ip
                ' Subtracting 3 until the value is under 3 leaves P3rds mod 3 for a whole count
                ' that is not negative. A negative count leaves the loop at once.
                Do Until ipf < 3
                    ipf = ipf - 3
                Loop
                ' The whole innings contained in the thirds are added to PInns.
                ip = ((ip - ipf) / 3) + CDbl(ds.Tables(pit).Rows(nCtr)("PInns").ToString)
                ' The leftover thirds become the tenths digit: one third shows as .3 and two as
                ' .7. Example: PInns 40 and P3rds 14 give ipf 2 and ip 40 + 12/3 = 44, then 44 +
                ' 0.7 = 44.7.
                If ipf = 1 Then
                    ipf = 3
                ElseIf ipf = 2 Then
                    ipf = 7
                End If
                ip = ip + (ipf / 10)
                ' A row belongs to this team only if both the name and the league match, the same
                ' pair used to build the team list.
                If ds.Tables(pit).Rows(nCtr)("PTmNam").ToString = sTeamNames(ctr) AndAlso _
                ds.Tables(pit).Rows(nCtr)("PLeague").ToString = sTeamLgs(ctr) Then
                    ' The flag is flipped only on matching rows and is not reset between team
                    ' pages. A page's first row therefore continues the stripe from the end of the
                    ' previous page.
                    pitchinga = Not pitchinga
                    tname = ds.Tables(pit).Rows(nCtr)("PNam").ToString
                    ' PThrows fills the unlabelled second column.
                    num = ds.Tables(pit).Rows(nCtr)("PThrows").ToString
                    pg = CDbl(ds.Tables(pit).Rows(nCtr)("PGames").ToString)
                    pgs = CDbl(ds.Tables(pit).Rows(nCtr)("PStarts").ToString)
                    pcg = CDbl(ds.Tables(pit).Rows(nCtr)("PCGs").ToString)
                    pshut = CDbl(ds.Tables(pit).Rows(nCtr)("PShOs").ToString)
                    pinn = CDbl(ds.Tables(pit).Rows(nCtr)("PInns").ToString)
                    p3rd = CDbl(ds.Tables(pit).Rows(nCtr)("P3rds").ToString)
                    pr = CDbl(ds.Tables(pit).Rows(nCtr)("PRuns").ToString)
                    per = CDbl(ds.Tables(pit).Rows(nCtr)("PERuns").ToString)
                    ph = CDbl(ds.Tables(pit).Rows(nCtr)("PHits").ToString)
                    p2bs = CDbl(ds.Tables(pit).Rows(nCtr)("P2Bs").ToString)
                    p3bs = CDbl(ds.Tables(pit).Rows(nCtr)("P3Bs").ToString)
                    phr = CDbl(ds.Tables(pit).Rows(nCtr)("PHRs").ToString)
                    pbb = CDbl(ds.Tables(pit).Rows(nCtr)("PBBs").ToString)
                    phb = CDbl(ds.Tables(pit).Rows(nCtr)("PHB").ToString)
                    pso = CDbl(ds.Tables(pit).Rows(nCtr)("PSOs").ToString)
                    pwin = CDbl(ds.Tables(pit).Rows(nCtr)("PWin").ToString)
                    ploss = CDbl(ds.Tables(pit).Rows(nCtr)("PLoss").ToString)
                    psave = CDbl(ds.Tables(pit).Rows(nCtr)("PSave").ToString)
                    pbs = CDbl(ds.Tables(pit).Rows(nCtr)("PBS").ToString)
                    pbf = CDbl(ds.Tables(pit).Rows(nCtr)("PBF").ToString)

                    ' These slots are filled only when the team has at least one matching pitcher
                    ' row. Otherwise they stay empty strings.
                    teamLg(ctr) = sTeamLgs(ctr)
                    tteams(ctr) = sTeamNames(ctr)

                    ' Innings and thirds are summed separately and combined only on the summary
                    ' page, so no rounding happens pitcher by pitcher.
                    zg(ctr) += pg
                    zgs(ctr) += pgs
                    zcg(ctr) += pcg
                    zshut(ctr) += pshut
                    zinn(ctr) += pinn
                    z3rd(ctr) += p3rd
                    zr(ctr) += pr
                    zer(ctr) += per
                    zh(ctr) += ph
                    z2bs(ctr) += p2bs
                    z3bs(ctr) += p3bs
                    zhr(ctr) += phr
                    zbb(ctr) += pbb
                    zhb(ctr) += phb
                    zso(ctr) += pso
                    zwin(ctr) += pwin
                    zloss(ctr) += ploss
                    zsave(ctr) += psave
                    zbs(ctr) += pbs
                    zbf(ctr) += pbf

                    ' Rates divide by the true innings, so 44 2/3 is used rather than the
                    ' displayed 44.7. Example with 10 ER, 40 SO, 50 H, 20 BB, 5 HB and 250 BF:
                    ' ERA 90 / 44.667 = 2.01, SO/9 40 / 44.667 * 9 = 8.1, Opp BA 50 / 225 = .222,
                    ' WHIP 70 / 44.667 = 1.57. Double division does not throw, so no innings
                    ' give a non-finite value that Format writes as text.
                    innings = pinn + p3rd / 3
                    ' "##0.00" always prints at least one digit before the point and two after it.
                    eraavg = Format((per * 9) / innings, "##0.00")
                    ' "###.0" has no zero placeholder before the point, so a rate under 1 prints
                    ' like .5.
                    so9avg = Format((pso / innings * 9), "###.0")
                    ' The denominator removes walks and hit batters from batters faced. "#.000"
                    ' prints no leading zero, as in .222.
                    teambattingavgop = Format((ph / (pbf - pbb - phb)), "#.000")
                    teamwhip = Format((ph + pbb) / innings, "##0.00")
                    ' The two branches differ only in colours. True uses the alternate data line
                    ' colours.
                    If pitchinga Then
                        ' Doubles join the string through default conversion, so whole counts
                        ' print with no decimals and ip prints like 44.7.
                        PrintLine(file, "<TR BGCOLOR=""#" & odbackcolor & """><TD><FONT COLOR=""#" & odtextcolor & """>" & tname & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & num & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pwin & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & ploss & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & psave & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pbs & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & eraavg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pgs & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pcg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pshut & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & ip & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & ph & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pr & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & per & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & phr & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & phb & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pbb & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & pso & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & so9avg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & teambattingavgop & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & teamwhip & "</FONT></TD></TR>")
                    Else
                        PrintLine(file, "<TR BGCOLOR=""#" & edbackcolor & """><TD><FONT COLOR=""#" & edtextcolor & """>" & tname & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & num & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pwin & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & ploss & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & psave & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pbs & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & eraavg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pgs & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pcg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pshut & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & ip & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & ph & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pr & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & per & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & phr & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & phb & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pbb & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & pso & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & so9avg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & teambattingavgop & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & teamwhip & "</FONT></TD></TR>")
                    End If
                End If

            Next
            ' These closing tags finish the page opened for this team. FileClose releases the file
            ' number.
            PrintLine(file, "</TABLE>")
            PrintLine(file, "</FONT>")
            PrintLine(file, "</BODY>")
            PrintLine(file, "</HTML>")
            FileClose(file)
        Next
        ' Resetting the flag here makes the first summary row use the alternate colours.
        pitchinga = False
        ProgressLabel.Text = "Creating Team Pitching Report..."
        System.Windows.Forms.Application.DoEvents()

        file = FreeFile()
        ' The summary page has a fixed name and is rewritten on every run.
        FileOpen(file, webDir & "TeamPitchingReport.html", OpenMode.Output, OpenAccess.Write)
        PrintLine(file, "<HTML>")
        PrintLine(file, "<HEAD><TITLE>Team Pitching Report</TITLE></HEAD>")
        PrintLine(file, "<BODY BGCOLOR=""#" & pColor & """ LINK=""#" & mLinkColor & """ VLINK=""#" & mLinkColor & """ TEXT=""#" & pColorText & """>")
        PrintLine(file, "<FONT FACE=""Tahoma"">")
        PrintLine(file, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")
        ' Unlike the team pages, there is no blank second column here: 21 header cells match the
        ' 21 data cells.
        PrintLine(file, "<TR BGCOLOR=""#" & olbackcolor & """><TD><B><FONT COLOR=""#" & oltextcolor & """>Name</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>W</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>L</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>S</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>BS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>ERA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>G</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>GS</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>CG</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>ShO</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>IP</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>H</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>R</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>ER</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>HR</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>HB</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>BB</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>SO</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>SO/9</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>Opp BA</FONT></B></TD><TD ALIGN=RIGHT><B><FONT COLOR=""#" & oltextcolor & """>WHIP</FONT></B></TD></TR>")
        ' One row for each listed team in discovery order. This includes teams with no pitcher
        ' rows, whose totals are all zero.
        For nCtr As Integer = 0 To teamcount - 1
            pitchinga = Not pitchinga
            ' The totals get the same tenths notation. Example: zinn 1200 and z3rd 95 leave ipf 2,
            ' then 1200 + 93/3 = 1231, shown as 1231.7.
            ip = z3rd(nCtr)
            ipf = ip
            Do Until ipf < 3
                ipf = ipf - 3
            Loop
            ip = ((ip - ipf) / 3) + zinn(nCtr)
            If ipf = 1 Then
                ipf = 3
            ElseIf ipf = 2 Then
                ipf = 7
            End If
            ip = ip + (ipf / 10)

            ' Team rates divide by the summed innings and thirds, and the IP column prints
            ' ip. A team with no innings gets non-finite rates rather than an exception.
            innings = zinn(nCtr) + z3rd(nCtr) / 3
            ' The same formats as the pitcher rows, applied to the team totals.
            eraavg = Format((zer(nCtr) * 9) / innings, "##0.00")
            so9avg = Format((zso(nCtr) / innings * 9), "###.0")
            ' Opp BA for the team uses summed hits over summed batters faced, minus summed walks
            ' and hit batters.
            teambattingavgop = Format((zh(nCtr) / (zbf(nCtr) - zbb(nCtr) - zhb(nCtr))), "#.000")
            teamwhip = Format((zh(nCtr) + zbb(nCtr)) / innings, "##0.00")
            ' The colour choice matches the team pages: the flag flips on each row before
            ' printing.
            If pitchinga Then
                ' The team name links to a page named after the team plus ".html".
                PrintLine(file, "<TR BGCOLOR=""#" & odbackcolor & """><TD><FONT COLOR=""#" & odtextcolor & """><A HREF=""" & sTeamNames(nCtr) & ".html"">" & sTeamNames(nCtr) & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zwin(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zloss(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zsave(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zbs(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & eraavg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zg(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zgs(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zcg(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zshut(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & ip & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zh(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zr(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zer(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zhr(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zhb(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zbb(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & zso(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & so9avg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & teambattingavgop & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & odtextcolor & """>" & teamwhip & "</FONT></TD></TR>")
            Else
                PrintLine(file, "<TR BGCOLOR=""#" & edbackcolor & """><TD><FONT COLOR=""#" & edtextcolor & """><A HREF=""" & sTeamNames(nCtr) & ".html"">" & sTeamNames(nCtr) & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zwin(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zloss(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zsave(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zbs(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & eraavg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zg(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zgs(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zcg(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zshut(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & ip & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zh(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zr(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zer(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zhr(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zhb(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zbb(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & zso(nCtr) & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & so9avg & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & teambattingavgop & "</FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & edtextcolor & """>" & teamwhip & "</FONT></TD></TR>")
            End If
        Next
        ' Closing tags for the summary page, then FileClose releases its number.
        PrintLine(file, "</TABLE>")
        PrintLine(file, "</FONT>")
        PrintLine(file, "</BODY>")
        PrintLine(file, "</HTML>")
        FileClose(file)

    End Sub

End Class
