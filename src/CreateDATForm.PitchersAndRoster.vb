' Builds the roster lists for the selected team and moves players among them. GetPitchers reads
' the team's batting, fielding and pitching summary rows from an Access database, joins them by
' player name, and adds one formatted row per pitcher to AvailablePitchersList. Each move handler
' takes the selected row, adds a clone of it to the target list and removes the original.
' StarterTotalLabel, TotalBenchLabel and PitcherTotalLabel hold the running totals that these
' handlers read, update and compare with their limits to turn the add buttons on and off. The
' ballpark picture buttons and the designated-hitter check also live here, the latter changing the
' starter limit.
Option Strict Off
Option Explicit On

Imports System.IO
Imports AlreVan.StatStructures
Imports System.Data.OleDb

Partial Public Class CreateDATForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Loads the pitchers of the team selected in TeamsListView, which must have a selected item or
	''' SelectedItems(0) throws. For each pitching row it searches the fielding and batting tables
	''' for the same name, turns innings and thirds into an ERA, and passes it all to DoPitcherLine
	''' to build the row text.
	''' </summary>
	Private Sub GetPitchers()

		'Declare a dataset variable
		Dim myDataSet As New DataSet
		Dim myAdapter As OleDbDataAdapter
		Dim mystring As String

		' Games-by-position has twelve slots (0 to 11), while errors, assists and put-outs have
		' ten (0 to 9), matching the numbered columns read below.
		Dim totalGamesPlayedByPos(11) As Double
		Dim totalErrorsByPos(9) As Double
		Dim totalAssistsByPos(9) As Double
		Dim totalPutOutsByPos(9) As Double
		Dim playerPosition As String

		Dim playerDEFRF As String

		Dim newItem As ListViewItem

		Dim pitcherERA As Double
		Dim pitcherIPs As Double
		Dim pitcher3Rds As Double

		Dim pitcherAB As Double
		Dim pitcherHits As Double
		Dim pitcherHRs As Double
		Dim pitcherBBs As Double
		Dim pitcherKs As Double

		Dim ii As Integer

		'Set up the connection string for the Microsoft Access database file
		mystring = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile
		'Define the SQL SELECT statement to be used for filling the data adapter 
		myAdapter = New OleDbDataAdapter("SELECT * FROM Batting_Summary WHERE BTmNam = ? ORDER BY BABs DESC", mystring)
		' OleDb binds the ? placeholder by position, not by name, so the name given to
		' AddWithValue is only a label; all three queries filter on the same team text.
		myAdapter.SelectCommand.Parameters.AddWithValue("BTmNam", TeamsListView.SelectedItems(0).Text)
		'Add table mappings to give the table in the dataset a custom name
		myAdapter.TableMappings.Add("Table", "Batting")
		'Fill the dataset with the data from the table (using the data adapter)
		myAdapter.Fill(myDataSet, "Batting")
		'Free the resources used by the data adapter
		myAdapter.Dispose()

		' The fills run before the Try below, so a missing file or a failed query here reaches the
		' caller instead of the error box.
		myAdapter = New OleDbDataAdapter("SELECT * FROM Fielding_Summary WHERE FTmNam = ?", mystring)
		myAdapter.SelectCommand.Parameters.AddWithValue("FTmNam", TeamsListView.SelectedItems(0).Text)
		myAdapter.TableMappings.Add("Table", "Fielding")
		myAdapter.Fill(myDataSet, "Fielding")
		myAdapter.Dispose()

		' Pitchers arrive with the most innings first, and that becomes the order of
		' AvailablePitchersList.
		myAdapter = New OleDbDataAdapter("SELECT * FROM Pitching_Summary WHERE PTmNam = ? ORDER BY PInns DESC", mystring)
		myAdapter.SelectCommand.Parameters.AddWithValue("PTmNam", TeamsListView.SelectedItems(0).Text)
		'Add table mappings to give the table in the dataset a custom name
		myAdapter.TableMappings.Add("Table", "Pitching")
		'Fill the dataset with the data from the table (using the data adapter)
		myAdapter.Fill(myDataSet, "Pitching")
		myAdapter.Dispose()

		Try
			' Inside the Try, a failed conversion stops the loop at that pitcher and shows the
			' message box. Pitchers already added stay in the list.
			For i As Integer = 0 To myDataSet.Tables("Pitching").Rows.Count - 1
				newItem = New ListViewItem
				' Each pitcher starts from zero, so one with no fielding or batting row gets none of
				' the last one's figures.
				playerDEFRF = ""
				totalGamesPlayedByPos(0) = 0
				totalGamesPlayedByPos(1) = 0
				totalGamesPlayedByPos(2) = 0
				totalGamesPlayedByPos(3) = 0
				totalGamesPlayedByPos(4) = 0
				totalGamesPlayedByPos(5) = 0
				totalGamesPlayedByPos(6) = 0
				totalGamesPlayedByPos(7) = 0
				totalGamesPlayedByPos(8) = 0
				totalGamesPlayedByPos(9) = 0
				totalGamesPlayedByPos(10) = 0
				totalGamesPlayedByPos(11) = 0
				For ii = 0 To 9
					totalErrorsByPos(ii) = 0
					totalAssistsByPos(ii) = 0
					totalPutOutsByPos(ii) = 0
				Next
				playerPosition = ""
				pitcherERA = 0
				pitcherIPs = 0
				pitcherAB = 0
				pitcherHits = 0
				pitcherHRs = 0
				pitcherBBs = 0
				pitcher3Rds = 0
				pitcherKs = 0

				' Names are the only link between the tables. Every fielding row is scanned, so if
				' two rows share a name, the later one's figures are kept. Under Option Strict Off
				' each cell's text converts to Double on assignment, so an empty or non-numeric
				' cell raises an exception.
				For j As Integer = 0 To myDataSet.Tables("Fielding").Rows.Count - 1

					If myDataSet.Tables("Fielding").Rows(j)("FNam").ToString = myDataSet.Tables("Pitching").Rows(i)("PNam").ToString Then
						For k As Integer = 0 To 11
							totalGamesPlayedByPos(k) = myDataSet.Tables("Fielding").Rows(j)("FGamesByPos" & k).ToString
						Next
						For k As Integer = 0 To 9
							totalErrorsByPos(k) = myDataSet.Tables("Fielding").Rows(j)("FErrsByPos" & k).ToString
							totalAssistsByPos(k) = myDataSet.Tables("Fielding").Rows(j)("FAssistsByPos" & k).ToString
							totalPutOutsByPos(k) = myDataSet.Tables("Fielding").Rows(j)("FPutOutsByPos" & k).ToString
						Next
					End If
				Next

				For jj As Integer = 0 To myDataSet.Tables("Batting").Rows.Count - 1

					' Same name match as for fielding. Batting rows come in descending at-bats
					' order, so with duplicate names the row with fewer at-bats is the one that
					' stays.
					If myDataSet.Tables("Batting").Rows(jj)("BNam").ToString = myDataSet.Tables("Pitching").Rows(i)("PNam").ToString Then
						'It's one and the same player, so get bat ranges
						pitcherAB = myDataSet.Tables("Batting").Rows(jj)("BABs").ToString
						pitcherHits = myDataSet.Tables("Batting").Rows(jj)("BHits").ToString
						pitcherHRs = myDataSet.Tables("Batting").Rows(jj)("BHRs").ToString
						pitcherBBs = myDataSet.Tables("Batting").Rows(jj)("BBBs").ToString
						pitcherKs = myDataSet.Tables("Batting").Rows(jj)("BKs").ToString

					End If
				Next

				' pitcherERA holds earned runs at first and becomes the ERA a few lines down.
				pitcherERA = myDataSet.Tables("Pitching").Rows(i)("PERuns").ToString
				pitcherIPs = myDataSet.Tables("Pitching").Rows(i)("PInns").ToString
				pitcher3Rds = myDataSet.Tables("Pitching").Rows(i)("P3rds").ToString

				' Folds whole innings out of the thirds count, then turns a remaining one or two
				' thirds into the tenths 3 or 7 for an approximate decimal innings figure.
				' Example: PInns 40 and P3rds 5 give 41 innings and 2 thirds, so the divisor
				' becomes 41.7.
				Do While pitcher3Rds > 2
					pitcherIPs = pitcherIPs + 1
					pitcher3Rds = pitcher3Rds - 3
				Loop
				If pitcher3Rds = 2 Then pitcher3Rds = 7
				If pitcher3Rds = 1 Then pitcher3Rds = 3


				' The ERA is earned runs times nine over innings. Zero innings gives an ERA of 0
				' instead of a division by zero. Continuing the example, 20 earned runs give 180 /
				' 41.7 ≈ 4.317.
				If pitcherIPs + (pitcher3Rds / 10) > 0 Then
					pitcherERA = pitcherERA * 9 / (pitcherIPs + (pitcher3Rds / 10))
				Else
					pitcherERA = 0
				End If

				' The ERA is kept as a whole number of hundredths, capped at three digits: 4.317
				' becomes "432", while 12.5 becomes 1250 and is replaced by "999".
				playerDEFRF = Format(pitcherERA * 100, "###0")
				If CInt(playerDEFRF) >= 1000 Then
					playerDEFRF = "999"
				Else
					playerDEFRF = Format(pitcherERA * 100, "##0")
				End If

				' Only the games-by-position totals feed the position choice.
				playerPosition = GetPlayerPosition(totalGamesPlayedByPos)

				' PInns is passed as read from the row, not the innings total adjusted by the
				' thirds loop above.
				newItem.Text = DoPitcherLine(playerPosition, myDataSet.Tables("Pitching").Rows(i)("PNam").ToString, myDataSet.Tables("Pitching").Rows(i)("PThrows").ToString, _
					myDataSet.Tables("Pitching").Rows(i)("PInns").ToString, myDataSet.Tables("Pitching").Rows(i)("PHits").ToString, myDataSet.Tables("Pitching").Rows(i)("P2Bs").ToString, _
					myDataSet.Tables("Pitching").Rows(i)("P3Bs").ToString, myDataSet.Tables("Pitching").Rows(i)("PHRs").ToString, myDataSet.Tables("Pitching").Rows(i)("PBBs").ToString, _
					myDataSet.Tables("Pitching").Rows(i)("PSOs").ToString, playerDEFRF, myDataSet.Tables("Pitching").Rows(i)("PWin").ToString, myDataSet.Tables("Pitching").Rows(i)("PLoss").ToString, _
					myDataSet.Tables("Pitching").Rows(i)("PSave").ToString, myDataSet.Tables("Pitching").Rows(i)("PGames").ToString, myDataSet.Tables("Pitching").Rows(i)("PStarts").ToString, _
					pitcherAB, pitcherHits, pitcherHRs, pitcherBBs, pitcherKs)

				AvailablePitchersList.Items.Add(newItem)
			Next

			' A width of -2 makes the ListView size the column automatically from its header. The
			' move handlers below apply the same setting to the list that receives a player.
			For i As Integer = 0 To AvailablePitchersList.Columns.Count - 1
				AvailablePitchersList.Columns(i).Width = -2
			Next
		Catch ex As Exception
			MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "DALTETEC Database")
		End Try

		myDataSet.Dispose()

	End Sub

	''' <summary>
	''' Moves the selected available batter to the end of StartersList. StarterMaxLabel holds the
	''' limit of 8 or 9 set by UseDHCheck. The button is disabled once the new total reaches it, so
	''' with a limit of 9 the ninth starter turns it off.
	''' </summary>
	Private Sub MakeBatterStarterButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MakeBatterStarterButton.Click

		Dim newPlayer As ListViewItem
		Dim totalStarters As Integer

		Dim maxStarters As Integer

		If AvailableBattersList.SelectedItems.Count <= 0 Then Exit Sub

		' Rows whose text starts with "*" can't leave an available list through any of the move
		' buttons.
		If AvailableBattersList.SelectedItems(0).Text.Substring(0, 1) = "*" Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = AvailableBattersList.SelectedItems(0).Clone
		' Under Mono a clone is also selected like its source, so it arrives unselected here.
		newPlayer.Selected = False
		AvailableBattersList.Items.Remove(AvailableBattersList.SelectedItems(0))
		StartersList.Items.Add(newPlayer)

		totalStarters = 0
		' The limit and the running total live only in the label texts, which convert to Integer
		' implicitly under Option Strict Off.
		maxStarters = StarterMaxLabel.Text
		totalStarters = CInt(StarterTotalLabel.Text) + 1

		If totalStarters >= maxStarters Then
			MakeBatterStarterButton.Enabled = False
		Else
			MakeBatterStarterButton.Enabled = True
		End If

		StarterTotalLabel.Text = totalStarters
		StartersList.Columns(0).Width = -2

	End Sub

	''' <summary>
	''' Moves the selected available batter to the end of BenchList. The bench limit shrinks as
	''' pitchers are added: it is 10 plus the pitcher slots left out of 25, so 10 pitchers give a
	''' limit of 25 and 25 pitchers give 10. The pitcher total is read at the time of this click.
	''' </summary>
	Private Sub BenchBatterButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BenchBatterButton.Click

		Dim newPlayer As ListViewItem
		Dim totalBenchPlayers As Integer

		Dim maxBenchPlayers As Integer

		If AvailableBattersList.SelectedItems.Count <= 0 Then Exit Sub

		If AvailableBattersList.SelectedItems(0).Text.Substring(0, 1) = "*" Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = AvailableBattersList.SelectedItems(0).Clone
		newPlayer.Selected = False
		AvailableBattersList.Items.Remove(AvailableBattersList.SelectedItems(0))
		BenchList.Items.Add(newPlayer)

		totalBenchPlayers = 0
		maxBenchPlayers = 10 + (25 - CInt(PitcherTotalLabel.Text))  '25 - limit to pitchers on roster
		totalBenchPlayers = CInt(TotalBenchLabel.Text) + 1

		If totalBenchPlayers >= maxBenchPlayers Then
			BenchBatterButton.Enabled = False
		Else
			BenchBatterButton.Enabled = True
		End If

		TotalBenchLabel.Text = totalBenchPlayers
		BenchList.Columns(0).Width = -2

	End Sub

	''' <summary>
	''' Moves the selected available pitcher to the end of PitchersList, with a fixed limit of 25,
	''' so the 25th pitcher disables the button. PitcherTotalLabel also sets the bench limit used by
	''' the bench handlers.
	''' </summary>
	Private Sub PlacePitcherButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PlacePitcherButton.Click

		Dim newPlayer As ListViewItem
		Dim totalPitchers As Integer

		Dim maxPitchers As Integer

		If AvailablePitchersList.SelectedItems.Count <= 0 Then Exit Sub

		If AvailablePitchersList.SelectedItems(0).Text.Substring(0, 1) = "*" Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = AvailablePitchersList.SelectedItems(0).Clone
		newPlayer.Selected = False
		AvailablePitchersList.Items.Remove(AvailablePitchersList.SelectedItems(0))
		PitchersList.Items.Add(newPlayer)

		totalPitchers = 0
		maxPitchers = 25
		totalPitchers = CInt(PitcherTotalLabel.Text) + 1

		If totalPitchers >= maxPitchers Then
			PlacePitcherButton.Enabled = False
		Else
			PlacePitcherButton.Enabled = True
		End If

		PitcherTotalLabel.Text = totalPitchers
		PitchersList.Columns(0).Width = -2

	End Sub

	''' <summary>
	''' Sends the selected player from the shown tab to ReserveList: index 0 is the batters tab and
	''' any other index the pitchers tab. The "B" or "P" put in front of the text records where the
	''' player came from, and ReturnReserveButton_Click reads it to send him back. No count or limit
	''' applies to reserves.
	''' </summary>
	Private Sub MakeReservePlayerButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MakeReservePlayerButton.Click

		Dim newPlayer As ListViewItem

		If AvailablePlayersTab.SelectedIndex = 0 Then
			If AvailableBattersList.SelectedItems.Count <= 0 Then Exit Sub

			If AvailableBattersList.SelectedItems(0).Text.Substring(0, 1) = "*" Then Exit Sub

			newPlayer = New ListViewItem
			newPlayer = AvailableBattersList.SelectedItems(0).Clone
			newPlayer.Selected = False
			newPlayer.Text = "B" & newPlayer.Text
			AvailableBattersList.Items.Remove(AvailableBattersList.SelectedItems(0))
			ReserveList.Items.Add(newPlayer)
			ReserveList.Columns(0).Width = -2
		Else
			If AvailablePitchersList.SelectedItems.Count <= 0 Then Exit Sub

			If AvailablePitchersList.SelectedItems(0).Text.Substring(0, 1) = "*" Then Exit Sub

			newPlayer = New ListViewItem
			newPlayer = AvailablePitchersList.SelectedItems(0).Clone
			newPlayer.Selected = False
			newPlayer.Text = "P" & newPlayer.Text
			AvailablePitchersList.Items.Remove(AvailablePitchersList.SelectedItems(0))
			ReserveList.Items.Add(newPlayer)
			ReserveList.Columns(0).Width = -2
		End If

	End Sub

	''' <summary>
	''' Moves the selected starter up one place by removing it and inserting a clone. Row 0 never
	''' moves, and row 1 can't move up because currIndex must be at least 2, so nothing takes the
	''' first row's place.
	''' </summary>
	Private Sub MoveStarterUpButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveStarterUpButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If StartersList.SelectedItems.Count <= 0 Then Exit Sub

		If StartersList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = StartersList.SelectedItems(0).Index

		If currIndex >= 2 Then
			newPlayer = New ListViewItem
			newPlayer = StartersList.SelectedItems(0).Clone
			' currIndex is saved beforehand because the item's Index is no longer valid once it
			' has been removed.
			StartersList.Items.RemoveAt(StartersList.SelectedItems(0).Index)
			StartersList.Items.Insert(currIndex - 1, newPlayer)
		End If

	End Sub

	''' <summary>
	''' Moves the selected starter down one place. Row 0 stays put. Another row moves only if it
	''' isn't last and its index is at most 8, so the lowest place it can reach is index 9.
	''' </summary>
	Private Sub MoveStarterDownButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveStarterDownButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If StartersList.SelectedItems.Count <= 0 Then Exit Sub

		If StartersList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = StartersList.SelectedItems(0).Index

		If currIndex <= 8 AndAlso currIndex <= StartersList.Items.Count - 2 Then
			newPlayer = New ListViewItem
			newPlayer = StartersList.SelectedItems(0).Clone
			StartersList.Items.RemoveAt(StartersList.SelectedItems(0).Index)
			StartersList.Items.Insert(currIndex + 1, newPlayer)
		End If


	End Sub

	''' <summary>
	''' Sends the selected starter back to the end of AvailableBattersList and lowers the starter
	''' total by one. Row 0 can't be returned. After the decrement the total is normally below the
	''' limit, which enables MakeBatterStarterButton again.
	''' </summary>
	Private Sub ReturnStarterButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReturnStarterButton.Click

		Dim newPlayer As ListViewItem
		Dim totalStarters As Integer

		Dim maxStarters As Integer

		If StartersList.SelectedItems.Count <= 0 Then Exit Sub

		If StartersList.SelectedItems(0).Index = 0 Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = StartersList.SelectedItems(0).Clone
		newPlayer.Selected = False
		StartersList.Items.Remove(StartersList.SelectedItems(0))
		AvailableBattersList.Items.Add(newPlayer)

		totalStarters = 0
		maxStarters = StarterMaxLabel.Text
		totalStarters = CInt(StarterTotalLabel.Text) - 1

		If totalStarters >= maxStarters Then
			MakeBatterStarterButton.Enabled = False
		Else
			MakeBatterStarterButton.Enabled = True
		End If

		StarterTotalLabel.Text = totalStarters
		AvailableBattersList.Columns(0).Width = -2

	End Sub

	''' <summary>
	''' Same up move as for starters, on PitchersList: row 0 is fixed and row 1 stays below it.
	''' </summary>
	Private Sub MovePitcherUpButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MovePitcherUpButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If PitchersList.SelectedItems.Count <= 0 Then Exit Sub

		If PitchersList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = PitchersList.SelectedItems(0).Index

		If currIndex >= 2 Then
			newPlayer = New ListViewItem
			newPlayer = PitchersList.SelectedItems(0).Clone
			PitchersList.Items.RemoveAt(PitchersList.SelectedItems(0).Index)
			PitchersList.Items.Insert(currIndex - 1, newPlayer)
		End If

	End Sub

	''' <summary>
	''' Down move on PitchersList, limited only by the end of the list; row 0 is fixed.
	''' </summary>
	Private Sub MovePitcherDownButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MovePitcherDownButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If PitchersList.SelectedItems.Count <= 0 Then Exit Sub

		If PitchersList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = PitchersList.SelectedItems(0).Index

		If currIndex <= PitchersList.Items.Count - 2 Then
			newPlayer = New ListViewItem
			newPlayer = PitchersList.SelectedItems(0).Clone
			PitchersList.Items.RemoveAt(PitchersList.SelectedItems(0).Index)
			PitchersList.Items.Insert(currIndex + 1, newPlayer)
		End If


	End Sub

	''' <summary>
	''' Returns the selected pitcher, but not row 0, to the end of AvailablePitchersList and lowers
	''' PitcherTotalLabel. This also raises the bench limit the next time a bench handler reads it.
	''' </summary>
	Private Sub ReturnPitcherButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReturnPitcherButton.Click

		Dim newPlayer As ListViewItem
		Dim totalPitchers As Integer

		Dim maxPitchers As Integer

		If PitchersList.SelectedItems.Count <= 0 Then Exit Sub

		If PitchersList.SelectedItems(0).Index = 0 Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = PitchersList.SelectedItems(0).Clone
		newPlayer.Selected = False
		PitchersList.Items.Remove(PitchersList.SelectedItems(0))
		AvailablePitchersList.Items.Add(newPlayer)

		totalPitchers = 0
		maxPitchers = 25
		totalPitchers = CInt(PitcherTotalLabel.Text) - 1

		If totalPitchers >= maxPitchers Then
			PlacePitcherButton.Enabled = False
		Else
			PlacePitcherButton.Enabled = True
		End If

		PitcherTotalLabel.Text = totalPitchers
		AvailablePitchersList.Columns(0).Width = -2

	End Sub

	''' <summary>
	''' Up move on BenchList, with the same row 0 and row 1 rules as for the starters.
	''' </summary>
	Private Sub MoveBenchUpButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveBenchUpButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If BenchList.SelectedItems.Count <= 0 Then Exit Sub

		If BenchList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = BenchList.SelectedItems(0).Index

		If currIndex >= 2 Then
			newPlayer = New ListViewItem
			newPlayer = BenchList.SelectedItems(0).Clone
			BenchList.Items.RemoveAt(BenchList.SelectedItems(0).Index)
			BenchList.Items.Insert(currIndex - 1, newPlayer)
		End If

	End Sub

	''' <summary>
	''' Down move on BenchList, limited by the end of the list; row 0 is fixed.
	''' </summary>
	Private Sub MoveBenchDownButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveBenchDownButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If BenchList.SelectedItems.Count <= 0 Then Exit Sub

		If BenchList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = BenchList.SelectedItems(0).Index

		If currIndex <= BenchList.Items.Count - 2 Then
			newPlayer = New ListViewItem
			newPlayer = BenchList.SelectedItems(0).Clone
			BenchList.Items.RemoveAt(BenchList.SelectedItems(0).Index)
			BenchList.Items.Insert(currIndex + 1, newPlayer)
		End If

	End Sub

	''' <summary>
	''' Returns the selected bench player, but not row 0, to AvailableBattersList and lowers
	''' TotalBenchLabel. The limit is worked out as in BenchBatterButton_Click, from the current
	''' pitcher total.
	''' </summary>
	Private Sub ReturnBenchButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReturnBenchButton.Click

		Dim newPlayer As ListViewItem
		Dim totalBenchPlayers As Integer

		Dim maxBenchPlayers As Integer

		If BenchList.SelectedItems.Count <= 0 Then Exit Sub

		If BenchList.SelectedItems(0).Index = 0 Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = BenchList.SelectedItems(0).Clone
		newPlayer.Selected = False
		BenchList.Items.Remove(BenchList.SelectedItems(0))
		AvailableBattersList.Items.Add(newPlayer)

		totalBenchPlayers = 0
		maxBenchPlayers = 10 + (25 - CInt(PitcherTotalLabel.Text))  '25 - limit to pitchers on roster
		totalBenchPlayers = CInt(TotalBenchLabel.Text) - 1

		If totalBenchPlayers >= maxBenchPlayers Then
			BenchBatterButton.Enabled = False
		Else
			BenchBatterButton.Enabled = True
		End If

		TotalBenchLabel.Text = totalBenchPlayers
		AvailableBattersList.Columns(0).Width = -2

	End Sub

	''' <summary>
	''' Up move on ReserveList, with the same row 0 and row 1 rules as the other lists.
	''' </summary>
	Private Sub MoveReserveUpButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveReserveUpButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If ReserveList.SelectedItems.Count <= 0 Then Exit Sub

		If ReserveList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = ReserveList.SelectedItems(0).Index

		If currIndex >= 2 Then
			newPlayer = New ListViewItem
			newPlayer = ReserveList.SelectedItems(0).Clone
			ReserveList.Items.RemoveAt(ReserveList.SelectedItems(0).Index)
			ReserveList.Items.Insert(currIndex - 1, newPlayer)
		End If

	End Sub

	''' <summary>
	''' Down move on ReserveList, limited by the end of the list; row 0 is fixed.
	''' </summary>
	Private Sub MoveReserveDownButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MoveReserveDownButton.Click

		Dim newPlayer As ListViewItem
		Dim currIndex As Integer

		If ReserveList.SelectedItems.Count <= 0 Then Exit Sub

		If ReserveList.SelectedItems(0).Index = 0 Then Exit Sub

		currIndex = ReserveList.SelectedItems(0).Index

		If currIndex <= ReserveList.Items.Count - 2 Then
			newPlayer = New ListViewItem
			newPlayer = ReserveList.SelectedItems(0).Clone
			ReserveList.Items.RemoveAt(ReserveList.SelectedItems(0).Index)
			ReserveList.Items.Insert(currIndex + 1, newPlayer)
		End If

	End Sub

	''' <summary>
	''' Takes the selected reserve, but not row 0, out of ReserveList and files it by the first
	''' letter of its text: "B" goes to the batters, any other letter to the pitchers. Stripping the
	''' prefix after the Add still changes the row shown, because the list holds that same item
	''' object.
	''' </summary>
	Private Sub ReturnReserveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReturnReserveButton.Click

		Dim newPlayer As ListViewItem

		If ReserveList.SelectedItems.Count <= 0 Then Exit Sub

		If ReserveList.SelectedItems(0).Index = 0 Then Exit Sub

		newPlayer = New ListViewItem
		newPlayer = ReserveList.SelectedItems(0).Clone
		newPlayer.Selected = False
		ReserveList.Items.Remove(ReserveList.SelectedItems(0))

		If newPlayer.Text.Substring(0, 1) = "B" Then
			AvailableBattersList.Items.Add(newPlayer)
			AvailableBattersList.Columns(0).Width = -2
		Else
			AvailablePitchersList.Items.Add(newPlayer)
			AvailablePitchersList.Columns(0).Width = -2
		End If
		' The prefix has chosen the list, and the player goes back as he was before.
		newPlayer.Text = newPlayer.Text.Substring(1)

	End Sub

	''' <summary>
	''' Blanking picturePath along with the image keeps the stored file name in step with what is
	''' shown.
	''' </summary>
	Private Sub ClearPictureButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearPictureButton.Click

		BallparkPicture.Image = Nothing
		picturePath = ""

	End Sub

	''' <summary>
	''' Shows the picture chosen in OpenPictureDialog and keeps only its file name, without the
	''' folder, in picturePath.
	''' </summary>
	Private Sub OpenPictureButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenPictureButton.Click

		Dim result As DialogResult
		Dim tmpImage As Bitmap

		result = OpenPictureDialog.ShowDialog()

		If result = Windows.Forms.DialogResult.OK Then
			'displays the selected picture file.
			picturePath = Path.GetFileName(OpenPictureDialog.FileName)
			' The image is copied into a new Bitmap and the one loaded from disk is disposed,
			' because a Bitmap made from a file keeps that file locked until it is disposed.
			tmpImage = New Bitmap(OpenPictureDialog.FileName)
			BallparkPicture.Image = New Bitmap(tmpImage)
			tmpImage.Dispose()

		End If

	End Sub

	''' <summary>
	''' The check sets the starter limit: 9 when ticked, 8 when not. If the current total is above
	''' the new limit the user is only told; no starter is removed.
	''' </summary>
	Private Sub UseDHCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseDHCheck.CheckedChanged

		If UseDHCheck.Checked = True Then
			StarterMaxLabel.Text = 9
			If CInt(StarterTotalLabel.Text) > CInt(StarterMaxLabel.Text) Then
				MsgBox("There are more players selected as starters than allowed.", MsgBoxStyle.Information, "DALTETEC Encyclopedia")
			End If
		Else
			StarterMaxLabel.Text = 8
			If CInt(StarterTotalLabel.Text) > CInt(StarterMaxLabel.Text) Then
				MsgBox("There are more players selected as starters than allowed.", MsgBoxStyle.Information, "DALTETEC Encyclopedia")
			End If
		End If
		' The starter button follows the new limit, as it does when a starter is added.
		MakeBatterStarterButton.Enabled = CInt(StarterTotalLabel.Text) < CInt(StarterMaxLabel.Text)

	End Sub

End Class
