''' <summary>
''' Drives the roster-building form through its buttons against the made-up season, then checks the
''' .dat file it writes and the counts and lists it keeps. Two helpers do all the picking:
''' ChooseTeam selects a team row by its trimmed text, and Move selects one list row by a name
''' fragment and clicks a button. Tests show a list's tab before clicking the buttons there, because
''' Button.PerformClick does nothing for a button that cannot be selected, such as one on a hidden
''' tab page.
''' </summary>
Public Class CreateDATTests

    ''' <summary>
    ''' Single throws when no row or more than one row matches, so each team name must appear
    ''' exactly once. Trim removes the padding the team names carry.
    ''' </summary>
    Private Shared Sub ChooseTeam(ByVal form As CreateDATForm, ByVal team As String)
        form.TeamsListView.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.Trim() = team).Selected = True
    End Sub

    Private Shared Sub Move(ByVal list As ListView, ByVal player As String, ByVal button As Button)
        ' Contains is used instead of equality because player rows hold more than the name. Single
        ' fails the test when the fragment matches no row or several rows.
        list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text.Contains(player)).Selected = True
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub StartWritesTheChosenRosterToTheDATFile()
        Dim form As CreateDATForm = OpenOnSeason(Of CreateDATForm)()
        ChooseTeam(form, "Tigers")
        ' Starters, a bench player and a reserve are moved in this order, and the file layout
        ' asserted below follows it.
        Move(form.AvailableBattersList, "Bo Baker", form.MakeBatterStarterButton)
        Move(form.AvailableBattersList, "Ed Evans", form.MakeBatterStarterButton)
        Move(form.AvailableBattersList, "Cy Clark", form.BenchBatterButton)
        Move(form.AvailableBattersList, "Di Dunn", form.MakeReservePlayerButton)
        form.AvailablePlayersTab.SelectedIndex = 1
        Move(form.AvailablePitchersList, "Ace Adams", form.PlacePitcherButton)
        Move(form.AvailablePitchersList, "Fu Frost", form.MakeReservePlayerButton)
        form.TeamLeagueBox.Text = "A"
        form.TeamDivisionBox.Text = "E"
        form.DATNameBox.Text = "Tigers"
        form.DATDisplayBox.Text = "Tigers"
        ' picturePath is set directly on the form, and it comes back as the *PH=park.bmp line.
        SetField(form, "picturePath", "park.bmp")
        form.ButtonStart.PerformClick()
        ' The assertions read the file as the second click leaves it.
        form.ButtonStart.PerformClick()

        Dim lines As String() = File.ReadAllLines(datDir & "Tigers.dat")
        Assert.StartsWith("*A       E     Tigers       AB Hit", lines(0))
        ' Bo Baker's row repeats his Batters figures from SeasonFiles: 100 at-bats, 30 hits, 5
        ' doubles, 1 triple, 4 home runs, 10 walks, 20 strike-outs and 18 RBIs.
        Assert.StartsWith("      05 Bo Baker          100  30   5   1   4  10  20  18 R 959  3  0   3 030-5", lines(1))
        Assert.StartsWith("      06 Ed Evans ", lines(2))
        ' The rows come as starters, then the pitcher, then the bench, then the *PH and ### lines,
        ' then the reserves. The rows in between are not checked.
        Assert.StartsWith("      01 Ace Adams ", lines(4))
        Assert.StartsWith("      02 Cy Clark ", lines(6))
        Assert.Equal({"*PH=park.bmp", "###"}, lines.Skip(7).Take(2))
        Assert.StartsWith("      01 Di Dunn             5   1   0   0   0   0   2   0 R 000", lines(9))
        ' This row is compared whole after TrimEnd, so trailing padding does not matter.
        Assert.Equal("      01 Fu Frost            5   6   0   0   0   2   4 474 L   0  0  0   2   0", lines(10).TrimEnd())

        ' Another team starts its counts again from 0 with its lists.
        ChooseTeam(form, "Lions")
        Assert.Equal({"0", "0", "0"}, {form.StarterTotalLabel.Text, form.TotalBenchLabel.Text, form.PitcherTotalLabel.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub RemoveReturnsThePlayerClickedInTheList()
        Dim form As CreateDATForm = OpenOnSeason(Of CreateDATForm)()
        ChooseTeam(form, "Tigers")
        form.AvailablePlayersTab.SelectedIndex = 1
        Move(form.AvailablePitchersList, "Ace Adams", form.PlacePitcherButton)
        Move(form.AvailablePitchersList, "Fu Frost", form.PlacePitcherButton)
        form.TabControl1.SelectedTab = form.TabPage4
        ' Frost is removed although Adams was placed first, so the assertions prove the button
        ' returns the clicked row and not a fixed one.
        Move(form.PitchersList, "Fu Frost", form.ReturnPitcherButton)
        Assert.Contains("Ace Adams", form.PitchersList.Items(1).Text)
        Assert.Contains("Fu Frost", form.AvailablePitchersList.Items(1).Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub AReturnedReserveIsWrittenWithoutItsListLetter()
        Dim form As CreateDATForm = OpenOnSeason(Of CreateDATForm)()
        ChooseTeam(form, "Tigers")
        Move(form.AvailableBattersList, "Cy Clark", form.MakeReservePlayerButton)
        form.TabControl1.SelectedTab = form.TabPage6
        Move(form.ReserveList, "Cy Clark", form.ReturnReserveButton)
        ' Clark goes to the reserves and back before he is benched. His written row must then
        ' start with only the bench's 02 prefix and his name.
        Move(form.AvailableBattersList, "Cy Clark", form.BenchBatterButton)
        form.DATNameBox.Text = "Tigers"
        form.ButtonStart.PerformClick()
        Assert.Contains(File.ReadAllLines(datDir & "Tigers.dat"), Function(l) l.StartsWith("      02 Cy Clark "))
        form.Close()
    End Sub

    <Fact>
    Public Sub TheDesignatedHitterSetsWhetherAnotherStarterMayBeAdded()
        Dim form As CreateDATForm = OpenOnSeason(Of CreateDATForm)()
        ChooseTeam(form, "Tigers")
        ' With eight starters placed, the starter button stays enabled only while UseDHCheck is
        ' checked. Toggling the box alone must switch the button.
        For Each player In {"Bo Baker", "Ed Evans", "Cy Clark", "Di Dunn", "Al Ames", "Bud Bell", "Cal Cobb", "Dee Dent"}
            Move(form.AvailableBattersList, player, form.MakeBatterStarterButton)
        Next
        Assert.True(form.MakeBatterStarterButton.Enabled)
        form.UseDHCheck.Checked = False
        Assert.False(form.MakeBatterStarterButton.Enabled)
        form.UseDHCheck.Checked = True
        Assert.True(form.MakeBatterStarterButton.Enabled)
        form.Close()
    End Sub

    <Fact>
    Public Sub TheLeagueAndScoresViewsReadEveryColumnOfTheGames()
        Dim form As CreateDATForm = OpenOnSeason(Of CreateDATForm)()
        ' The listed teams match the visitors of SeasonFiles' three games, in game order.
        Assert.Equal({"Tigers", "Lions", "Hawks"}, form.TeamsListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text.Trim()))
        form.SelectLeagueButton.PerformClick()
        form.SelectDivisionButton.PerformClick()
        form.SelectTeamButton.PerformClick()
        ' The three select buttons leave the grid's first columns as the game record's Vleague,
        ' Vdiv and Vnam fields.
        Assert.Equal({"Vleague", "Vdiv", "Vnam"}, form.DataListView.Columns.Cast(Of ColumnHeader)().Take(3).Select(Function(c) c.Text))
        form.Close()
    End Sub

End Class
