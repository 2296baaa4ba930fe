Imports System.Text.RegularExpressions

Public Class CreateWebsiteTests

    ''' <summary>A page's text without its tags, with white space folded.</summary>
    Private Shared Function PageText(ByVal page As String) As String
        ' Tags become spaces before each run of white space folds to one. This way adjacent cells
        ' read as single-spaced words, and the expected strings can begin and end with a space.
        Return Regex.Replace(Regex.Replace(File.ReadAllText(webDir & page), "<[^>]*>", " "), "\s+", " ")
    End Function

    <Fact>
    Public Sub GenerateWritesEveryTeamsPagesWithTheSeasonsFigures()
        Dim form As CreateWebsiteForm = OpenOnSeason(Of CreateWebsiteForm)()
        form.GenerateButton.PerformClick()
        form.Close()

        ' Bears are the home team twice, and every team still gets its four pages.
        For Each team In {"Tigers", "Bears", "Lions", "Hawks", "Wolves"}
            For Each page In {".html", "-Batting.html", "-Pitching.html", "-Fielding.html"}
                ' Page files take the team name padded to twelve characters, as the names are
                ' stored, so Tigers gives "Tigers      -Batting.html".
                Assert.True(File.Exists(webDir & team.PadRight(12) & page), team & page)
            Next
        Next
        Dim index As String = File.ReadAllText(webDir & "index.html")
        ' Every HREF in the index must name a file that was written.
        For Each link As Match In Regex.Matches(index, "HREF=""([^""]+)""")
            Assert.True(File.Exists(webDir & link.Groups(1).Value), link.Value)
        Next
        For Each page In Directory.GetFiles(webDir, "*.html")
            ' A # followed by seven hex digits is one digit longer than an HTML colour code, so no
            ' page may contain one.
            Assert.DoesNotMatch("#[0-9A-F]{7}", File.ReadAllText(page))
        Next
        ' The Bears lost 5-3 to the Tigers and beat the Lions 4-2, both at home. That gives 1-1
        ' and .500, half a game behind the 1-0 division leaders, with 7 runs scored and 7 allowed.
        Assert.Contains(" Bears 1 1 .500 .5 (1-1) (0-0) 7 7 ", PageText("index.html"))
        ' Bo Baker shows 18 runs, 30 hits and 49 total bases, which is 30 + 5 + 2×1 + 3×4.
        Assert.Contains(" Bo Baker R 3 100 18 30 49 5 1 4 18 ", PageText("Tigers      -Batting.html"))
        ' SH holds the bunts alone; runs created take caught stealing and double plays off.
        Assert.Contains(" Gus Gray R 3 70 11 21 34 2 1 3 11 3 1 0 7 10 2 1 2 0 ", PageText("Bears       -Batting.html"))
        Assert.Contains(" 5.795 ", PageText("Bears       -Batting.html"))
        ' The team's innings count the thirds: 20 1/3 and 5 2/3 make 26.
        Assert.Contains(" Tigers 2 1 0 0 3.12 5 3 0 0 26 ", PageText("TeamPitchingReport.html"))
        ' A total base for each base; every league gets leaders of its own.
        Assert.Contains(" Bo Baker Tigers 49 ", PageText("BattingLeaders.html"))
        Assert.Contains("Batting Leaders For League A", PageText("LeagueBattingLeaders.html"))
        ' Splitting at League B's heading leaves League A's table in the first part and League B's
        ' in the second. Oz Orr of the Rams is the only League B pitcher, while Kid Kane pitches
        ' in League A.
        Dim pitchingLeaders As String() = PageText("LeaguePitchingLeaders.html").Split({"Pitching Leaders For League B"}, StringSplitOptions.None)
        Assert.Contains("Pitching Leaders For League A", pitchingLeaders(0))
        Assert.Contains("Oz Orr", pitchingLeaders(1))
        Assert.DoesNotContain("Kid Kane", pitchingLeaders(1))
    End Sub

    <Fact>
    Public Sub GenerateGoesOnWhenTheLeadersCannotReadTheSeason()
        Dim form As CreateWebsiteForm = OpenOnSeason(Of CreateWebsiteForm)()
        ' With the season database gone, every read of it fails. Generation must report each
        ' failure and still finish with Done! and an index page.
        File.Delete(mdbDir & "1999.mdb")
        Dim messages As List(Of String) = AnswerMessageBoxes()
        form.GenerateButton.PerformClick()
        Assert.Equal("Done!", form.ProgressLabel.Text)
        Assert.NotEmpty(messages)
        Assert.All(messages, Sub(m) Assert.StartsWith("Error filling dataset from file " & mdbDir & "1999.mdb", m))
        Assert.True(File.Exists(webDir & "index.html"))
        form.Close()
    End Sub

    <Fact>
    Public Sub EachResetButtonRestoresItsPagesDefaultColours()
        Dim form As CreateWebsiteForm = OpenOnSeason(Of CreateWebsiteForm)()
        ' Each pair is a reset button and the panel showing its page's colour. The colour field
        ' names are derived from the panel's name.
        Dim pages As Control()() = {
            New Control() {form.ResetStandingsColorsButton, form.StandingsPageColorPanel},
            New Control() {form.ResetGameReportButton, form.GameReportPageColorPanel},
            New Control() {form.ResetBattingReportButton, form.BattingReportPageColorPanel},
            New Control() {form.ResetPitchingReportButton, form.PitchingReportPageColorPanel},
            New Control() {form.ResetFieldingReportButton, form.FieldingReportPageColorPanel},
            New Control() {form.ResetBattingLeadersReportButton, form.BattingLeadersReportPageColorPanel},
            New Control() {form.ResetPitchingLeadersReportButton, form.PitchingLeadersReportPageColorPanel}}
        For Each page In pages
            ' StandingsPageColorPanel gives the field StandingsPageBackColor, whose default is
            ' read from DefaultStandingsPageBackColor.
            Dim colour As String = page(1).Name.Replace("PageColorPanel", "PageBackColor")
            SetField(form, colour, Color.Red)
            ' The button's tab is shown first because Button.PerformClick does nothing for a
            ' button on a hidden tab page.
            form.TabControl1.SelectedTab = page(0).Parent
            DirectCast(page(0), Button).PerformClick()
            Dim defaultColour As Color = form.GetType().GetField("Default" & colour, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
            ' The default must not be red, or the reset would pass without changing anything.
            Assert.NotEqual(Color.Red, defaultColour)
            Assert.Equal(defaultColour, page(1).BackColor)
            Assert.Equal(defaultColour, form.GetType().GetField(colour, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
        Next
        form.Close()
    End Sub

End Class
