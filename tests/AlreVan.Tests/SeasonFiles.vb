''' <summary>
''' Writes a made-up season's four stat files (.STS, .STB, .STP, .STF) with the program's own
''' record structures, as the league's game program leaves them.
''' </summary>
Module SeasonFiles

    ' Visitor, division and runs, then home, division and runs; every team is in league "A".
    ReadOnly Games As Object()() = {
        New Object() {"Tigers", "E", 5, "Bears", "E", 3},
        New Object() {"Lions", "W", 2, "Bears", "E", 4},
        New Object() {"Hawks", "W", 1, "Wolves", "E", 6}}

    ' Team, name, at-bats, hits, doubles, triples, home runs, walks, strike-outs, RBIs, steals and,
    ' for Gus Gray alone, caught stealing, double plays, sacrifice bunts and flies.
    ReadOnly Batters As Object()() = {
        New Object() {"Tigers", "Bo Baker", 100, 30, 5, 1, 4, 10, 20, 18, 3},
        New Object() {"Tigers", "Ed Evans", 90, 25, 4, 0, 2, 8, 15, 12, 1},
        New Object() {"Tigers", "Cy Clark", 80, 20, 3, 0, 1, 6, 12, 9, 0},
        New Object() {"Tigers", "Ace Adams", 10, 2, 0, 0, 0, 1, 5, 1, 0},
        New Object() {"Tigers", "Di Dunn", 5, 1, 0, 0, 0, 0, 2, 0, 0},
        New Object() {"Tigers", "Al Ames", 4, 1, 0, 0, 0, 0, 1, 0, 0},
        New Object() {"Tigers", "Bud Bell", 3, 1, 0, 0, 0, 0, 1, 0, 0},
        New Object() {"Tigers", "Cal Cobb", 2, 0, 0, 0, 0, 0, 1, 0, 0},
        New Object() {"Tigers", "Dee Dent", 1, 0, 0, 0, 0, 0, 1, 0, 0},
        New Object() {"Bears", "Gus Gray", 70, 21, 2, 1, 3, 7, 10, 11, 2, 1, 2, 3, 1},
        New Object() {"Lions", "Hal Hill", 60, 15, 3, 0, 1, 5, 9, 6, 1},
        New Object() {"Hawks", "Ike Ives", 50, 12, 1, 1, 0, 4, 8, 5, 0},
        New Object() {"Wolves", "Jo Jones", 40, 9, 2, 0, 1, 3, 7, 4, 1}}

    ' Team, name, games, starts, innings, thirds, earned runs, hits, walks, strike-outs, wins, losses.
    ' The Rams' pitcher, with no games on the schedule, is the one in league "B".
    ReadOnly Pitchers As Object()() = {
        New Object() {"Tigers", "Ace Adams", 3, 3, 20, 1, 6, 18, 5, 22, 2, 1},
        New Object() {"Tigers", "Fu Frost", 2, 0, 5, 2, 3, 6, 2, 4, 0, 0},
        New Object() {"Bears", "Kid Kane", 3, 3, 18, 0, 8, 20, 6, 15, 1, 1},
        New Object() {"Lions", "Lou Lee", 2, 2, 9, 0, 4, 10, 3, 7, 0, 1},
        New Object() {"Hawks", "Max Moss", 1, 1, 8, 0, 6, 9, 2, 5, 0, 1},
        New Object() {"Wolves", "Ned Nash", 1, 1, 9, 0, 1, 4, 1, 8, 1, 0},
        New Object() {"Rams", "Oz Orr", 1, 1, 7, 0, 2, 5, 1, 6, 0, 0}}

    ' Team, name, position index (0 pitcher ... 9 designated hitter), games, put-outs, assists, errors.
    ReadOnly Fielders As Object()() = {
        New Object() {"Tigers", "Bo Baker", 4, 30, 20, 50, 3},
        New Object() {"Tigers", "Ed Evans", 5, 28, 40, 70, 5},
        New Object() {"Tigers", "Cy Clark", 1, 25, 150, 10, 2},
        New Object() {"Tigers", "Ace Adams", 0, 3, 1, 4, 0},
        New Object() {"Tigers", "Fu Frost", 0, 2, 0, 1, 0},
        New Object() {"Bears", "Gus Gray", 7, 20, 40, 2, 1},
        New Object() {"Bears", "Kid Kane", 0, 3, 1, 2, 0},
        New Object() {"Lions", "Hal Hill", 2, 18, 150, 9, 1},
        New Object() {"Lions", "Lou Lee", 0, 2, 0, 1, 0},
        New Object() {"Hawks", "Ike Ives", 6, 15, 30, 1, 0},
        New Object() {"Hawks", "Max Moss", 0, 1, 0, 1, 0},
        New Object() {"Wolves", "Jo Jones", 8, 10, 20, 0, 1},
        New Object() {"Wolves", "Ned Nash", 0, 1, 1, 0, 0}}

    ''' <summary>Writes SEASON.STS and its three companions into folder; returns the .STS path.</summary>
    Function WriteSeason(ByVal folder As String) As String
        Dim f As Integer = FreeFile()
        FileOpen(f, folder & "SEASON.STS", OpenMode.Random, OpenAccess.Write, OpenShare.Default, 92)
        For Each g In Games
            Dim game As New StatSummary With {.Vleague = "A", .Vdiv = g(1), .Vnam = g(0), .Vruns = g(2), .Vhits = g(2) + 4,
                .Hleague = "A", .Hdiv = g(4), .Hnam = g(3), .Hrun = g(5), .Hhit = g(5) + 4, .WP = "", .LP = "", .SP = "", .Unused = ""}
            FilePut(f, game)
        Next
        FileClose(f)
        FileOpen(f, folder & "SEASON.STB", OpenMode.Random, OpenAccess.Write, OpenShare.Default, 96)
        For Each b In Batters
            Dim bat As New BatSummary With {.BLeague = "A", .BTmNam = b(0), .BNam = b(1), .BBats = "R", .BGames = 3, .BABs = b(2),
                .BHits = b(3), .B2Bs = b(4), .B3Bs = b(5), .BHRs = b(6), .BBBs = b(7), .BKs = b(8), .BRBIs = b(9), .BSBs = b(10), .BRuns = b(9)}
            If b.Length > 11 Then
                bat.BCSs = b(11) : bat.BGDP = b(12) : bat.BSacB = b(13) : bat.BSacF = b(14)
            End If
            FilePut(f, bat)
        Next
        FileClose(f)
        FileOpen(f, folder & "SEASON.STP", OpenMode.Random, OpenAccess.Write, OpenShare.Default, 76)
        For Each p In Pitchers
            Dim pit As New PitSummary With {.PLeague = If(p(0) = "Rams", "B", "A"), .PTmNam = p(0), .PNam = p(1), .PThrows = "L", .PGames = p(2), .PStarts = p(3),
                .PInns = p(4), .P3rds = p(5), .PERuns = p(6), .PRuns = p(6), .PHits = p(7), .PBBs = p(8), .PSOs = p(9), .PWin = p(10), .PLoss = p(11), .PBF = p(4) * 4}
            FilePut(f, pit)
        Next
        FileClose(f)
        FileOpen(f, folder & "SEASON.STF", OpenMode.Random, OpenAccess.Write, OpenShare.Default, 116)
        For Each d In Fielders
            Dim fld As New FldSummary With {.FLeague = "A", .FTmNam = d(0), .FNam = d(1), .FThrows = "R"}
            fld.Initialize()
            fld.FGamesByPos(d(2)) = d(3)
            fld.FPutOutsByPos(d(2)) = d(4)
            fld.FAssistsByPos(d(2)) = d(5)
            fld.FErrsByPos(d(2)) = d(6)
            FilePut(f, fld)
        Next
        FileClose(f)
        Return folder & "SEASON.STS"
    End Function

End Module
