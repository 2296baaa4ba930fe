' Reads the selected team's batting and fielding summary rows from a Jet OLE DB database and turns
' each non-pitcher into one fixed-width text line in AvailableBattersList. GetBatters matches the
' two tables by player name in memory and fills per-position arrays of games, errors, assists and
' putouts. Helpers turn those arrays into a main position code, a list of the most-played
' positions and a three-digit fielding slot. DoBatterLine then lines these up with the counting
' stats in columns, padding each value to a set width. DoPitcherLine builds a similar line with a
' different column set.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data

Partial Public Class CreateDATForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills AvailableBattersList for the team selected in TeamsListView. It loads both tables into
    ''' one DataSet and builds one line per batting row. Rows whose fielding data shows games at
    ''' index 0 are skipped.
    ''' </summary>
    Private Sub GetBatters()

        Dim ds As New DataSet
        Dim RecordSource As String
        Dim da As OleDbDataAdapter
        Dim playerGamesByPosition1B() As Double
        Dim playerErrorsByPosition() As Double
        Dim playerAssistsByPosition() As Double
        Dim playerPutOutsByPosition() As Double
        Dim batterLine As ListViewItem
        Dim isPitcher As Boolean
        Dim dp, dfs, gp As String


        'Batter info
        RecordSource = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + StatStructures.mdbDir + ssnFile
        ' The rows come back in descending BABs order, so the list keeps that order.
        da = New OleDbDataAdapter("SELECT * FROM Batting_Summary WHERE BTmNam = ? ORDER BY BABs DESC", RecordSource)
        ' OLE DB binds "?" markers by position, not by parameter name. This needs at least one
        ' selected team. These calls sit outside the Try, so a failure here is not handled by its
        ' Catch.
        da.SelectCommand.Parameters.AddWithValue("@BTmNam", TeamsListView.SelectedItems(0).Text)
        ' Maps the adapter's default "Table" result onto the named DataTable that Fill creates in
        ' ds.
        da.TableMappings.Add("Table", "Batting")
        da.Fill(ds, "Batting")
        da.Dispose()

        'Fielding Stats
        da = New OleDbDataAdapter("SELECT * FROM Fielding_Summary WHERE FTmNam = ?", RecordSource)
        da.SelectCommand.Parameters.AddWithValue("@FTmNam", TeamsListView.SelectedItems(0).Text)
        da.TableMappings.Add("Table", "Fielding")
        da.Fill(ds, "Fielding")
        da.Dispose()

        dp = ""
        dfs = ""
        gp = ""
        ' ReDim gives upper bounds, so the games array has 12 slots (0 to 11) and the other three
        ' arrays have 10 slots (0 to 9), matching the column suffixes read below.
        ReDim playerGamesByPosition1B(11)
        ReDim playerErrorsByPosition(9)
        ReDim playerAssistsByPosition(9)
        ReDim playerPutOutsByPosition(9)
        isPitcher = False

        Try
            Dim iBatter As Integer
            For iBatter = 0 To ds.Tables("Batting").Rows.Count - 1

                Dim iFielding As Integer


                batterLine = New ListViewItem()

                ' isPitcher is reset for each batter so an earlier pitcher does not hide the next
                ' player.
                isPitcher = False
                ' Each batter starts from zero: one with no fielding row gets none of the last one's.
                Dim playerLoop As Integer
                For playerLoop = 0 To 11
                    playerGamesByPosition1B(playerLoop) = 0
                Next

                For playerLoop = 0 To 9
                    playerErrorsByPosition(playerLoop) = 0
                    playerAssistsByPosition(playerLoop) = 0
                    playerPutOutsByPosition(playerLoop) = 0
                Next

                ' Every fielding row is compared with the batter's name. If several rows match,
                ' the last match overwrites the arrays. If none match, the arrays stay at zero.
                For iFielding = 0 To ds.Tables("Fielding").Rows.Count - 1

                    If ds.Tables("Fielding").Rows(iFielding).Item("FNam").ToString = ds.Tables("Batting").Rows(iBatter).Item("BNam").ToString Then


                        Dim fieldLoop1 As Integer
                        For fieldLoop1 = 0 To 11
                            ' Column names are built from the loop index, from "FGamesByPos0" to
                            ' "FGamesByPos11". A null field becomes an empty string, and CDbl
                            ' throws on it. That jumps to the Catch and ends the loop for all
                            ' later batters.
                            playerGamesByPosition1B(fieldLoop1) = CDbl(ds.Tables("Fielding").Rows(iFielding).Item("FGamesByPos" & fieldLoop1).ToString)
                        Next
                        Dim fieldLoop As Integer
                        For fieldLoop = 0 To 9

                            playerErrorsByPosition(fieldLoop) = CDbl(ds.Tables("Fielding").Rows(iFielding).Item("FErrsByPos" & fieldLoop).ToString)
                            playerAssistsByPosition(fieldLoop) = CDbl(ds.Tables("Fielding").Rows(iFielding).Item("FAssistsByPos" & fieldLoop).ToString)
                            playerPutOutsByPosition(fieldLoop) = CDbl(ds.Tables("Fielding").Rows(iFielding).Item("FPutOutsByPos" & fieldLoop).ToString)

                        Next

                    End If
                Next

                ' Any games at index 0 mark the player as a pitcher, even if he also played other
                ' positions. Such a player is left out of the list.
                If playerGamesByPosition1B(0) > 0 Then
                    isPitcher = True
                End If

                ' All three helpers only read the arrays. Game indices 10 and 11 are read from the
                ' database but never reach the position helpers' loops.
                dp = GetPlayerPosition(playerGamesByPosition1B)
                gp = GetPlayerGamPLine(playerGamesByPosition1B)
                dfs = GetPlayerDEFSlot(playerErrorsByPosition, playerAssistsByPosition, playerPutOutsByPosition)

                ' Arguments follow DoBatterLine's parameter order. Each stat is turned into text
                ' and back to Double, so non-numeric or null cells throw here.
                batterLine.Text = DoBatterLine(dp, ds.Tables("Batting").Rows(iBatter).Item("BNam").ToString, ds.Tables("Batting").Rows(iBatter).Item("BBats").ToString, CDbl(ds.Tables("Batting").Rows(iBatter).Item("BABs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BHits").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("B2Bs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("B3Bs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BHRs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BBBs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BKs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BRBIs").ToString), dfs, CDbl(ds.Tables("Batting").Rows(iBatter).Item("BSBs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BCSs").ToString), CDbl(ds.Tables("Batting").Rows(iBatter).Item("BGames").ToString), gp)

                If Not isPitcher Then
                    AvailableBattersList.Items.Add(batterLine)
                End If
            Next

            Dim iColumn As Integer
            For iColumn = 0 To AvailableBattersList.Columns.Count - 1
                ' A width of -2 makes a WinForms ListView column size itself to the larger of its
                ' header and its contents.
                AvailableBattersList.Columns(iColumn).Width = -2
            Next

        Catch Exp As Exception
            ' Lines added before the failure stay in the list, because nothing is removed on
            ' error.
            MsgBox("Error filling dataset from file " & StatStructures.mdbDir & ssnFile & vbNewLine & vbNewLine & Exp.Message, MsgBoxStyle.Critical, "DALTETEC Database")
        End Try

        ds.Dispose()

    End Sub
    ''' <summary>
    ''' Builds a list of up to four "games-position" pairs, in descending order of games. For
    ''' example, 30 games at index 2 and 12 at index 6 give "030-3 012-7". Only indices 0 to 9 are
    ''' considered.
    ''' </summary>
    Private Function GetPlayerGamPLine(ByVal pos() As Double) As String

        'so, for each position, record the games played

        Dim positionCount As Integer = 0
        Dim retstr As String = ""


        Dim posLoop As Integer
        ' Counts the positions with any games. The count only decides how many pairs to print.
        For posLoop = 0 To 9
            If pos(posLoop) > 0 Then
                positionCount += 1
            End If
        Next


        Select Case positionCount
            Case 0
                retstr = ""
            Case 1
                For posLoop = 0 To 9
                    If pos(posLoop) > 0 Then
                        ' With one position, for example 42 games at index 5, the result is
                        ' "042-6".
                        retstr = (Format(pos(posLoop), "000") & "-" & GetQuickPos(posLoop))
                    End If
                Next
            Case 2

                Dim highestPosition As Integer = 0
                Dim secondHighestPosition As Integer = 0

                secondHighestPosition = 0
                highestPosition = 0

                ' The comparison uses a strict ">", so on equal game counts the lower index wins.
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(highestPosition) Then
                        highestPosition = posLoop
                    End If
                Next

                secondHighestPosition = 0

                ' This scan starts again from index 0 and skips the winner. With 30 games at index
                ' 2 and 12 at index 6, index 2 is skipped and index 6 becomes second.
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(secondHighestPosition) Then
                        If posLoop <> highestPosition Then
                            secondHighestPosition = posLoop
                        End If
                    End If
                Next

                retstr = Format(pos(highestPosition), "000") & "-" & GetQuickPos(highestPosition) & " " & Format(pos(secondHighestPosition), "000") & "-" & GetQuickPos(secondHighestPosition)

            Case 3

                Dim highestPosition As Integer = 0
                Dim secondHighestPosition As Integer = 0
                Dim thirdHighestPosition As Integer = 0
                Dim tempPosition As Integer = 0

                secondHighestPosition = 0
                highestPosition = 0
                thirdHighestPosition = 0

                ' Each later pass repeats the same scan and excludes the indices already chosen,
                ' giving a simple selection by repeated maximum.
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        tempPosition = posLoop
                    End If
                Next
                highestPosition = tempPosition

                tempPosition = 0
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        If posLoop <> highestPosition Then
                            tempPosition = posLoop
                        End If
                    End If
                Next
                secondHighestPosition = tempPosition

                tempPosition = 0
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        If posLoop <> highestPosition And posLoop <> secondHighestPosition Then
                            tempPosition = posLoop
                        End If
                    End If
                Next

                thirdHighestPosition = tempPosition

                retstr = Format(pos(highestPosition), "000") & "-" & GetQuickPos(highestPosition) & " " & Format(pos(secondHighestPosition), "000") & "-" & GetQuickPos(secondHighestPosition) & " " & Format(pos(thirdHighestPosition), "000") & "-" & GetQuickPos(thirdHighestPosition)

            ' Players with more than four positions still show only their top four.
            Case Is >= 4
                Dim highestPosition As Integer = 0
                Dim secondHighestPosition As Integer = 0
                Dim thirdHighestPosition As Integer = 0
                Dim fourthHighestPosition As Integer = 0
                Dim tempPosition As Integer = 0

                secondHighestPosition = 0
                highestPosition = 0
                thirdHighestPosition = 0
                fourthHighestPosition = 0

                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        tempPosition = posLoop
                    End If
                Next
                highestPosition = tempPosition

                tempPosition = 0
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        If posLoop <> highestPosition Then
                            tempPosition = posLoop
                        End If
                    End If
                Next
                secondHighestPosition = tempPosition

                tempPosition = 0
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        If posLoop <> highestPosition And posLoop <> secondHighestPosition Then
                            tempPosition = posLoop
                        End If
                    End If
                Next
                thirdHighestPosition = tempPosition

                tempPosition = 0
                For posLoop = 0 To 9
                    If pos(posLoop) > pos(tempPosition) Then
                        If posLoop <> highestPosition And posLoop <> secondHighestPosition And posLoop <> thirdHighestPosition Then
                            tempPosition = posLoop
                        End If
                    End If
                Next
                fourthHighestPosition = tempPosition


                ' Each pair is formatted with "000", so counts are zero-padded to three digits. A
                ' count of 1000 or more prints four digits and widens the line.
                retstr = Format(pos(highestPosition), "000") & "-" & GetQuickPos(highestPosition) & " " & Format(pos(secondHighestPosition), "000") & "-" & GetQuickPos(secondHighestPosition) & " " & Format(pos(thirdHighestPosition), "000") & "-" & GetQuickPos(thirdHighestPosition) & " " & Format(pos(fourthHighestPosition), "000") & "-" & GetQuickPos(fourthHighestPosition)

        End Select

        Return retstr

    End Function
    ''' <summary>
    ''' Turns an array index into a one-character position label. Indices 0 to 8 become "1" to "9",
    ''' 9 becomes "D", 10 and 11 become "X", and anything else becomes an empty string.
    ''' </summary>
    Private Function GetQuickPos(ByVal p As Integer) As String
        Select Case p
            Case 0
                Return "1"
            Case 1
                Return "2"
            Case 2
                Return "3"
            Case 3
                Return "4"
            Case 4
                Return "5"
            Case 5
                Return "6"
            Case 6
                Return "7"
            Case 7
                Return "8"
            Case 8
                Return "9"
            Case 9
                Return "D"
            Case 10
                Return "X"
            Case 11
                Return "X"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Returns the fielding average across positions 0 to 9 as a three-digit string: (putouts +
    ''' assists) / (putouts + assists + errors), times 1000.
    ''' </summary>
    Private Function GetPlayerDEFSlot(ByVal errors() As Double, ByVal assists() As Double, ByVal putouts() As Double) As String

        Dim retStr As String = ""
        Dim totalErrors As Double = 0
        Dim totalAssists As Double = 0
        Dim totalPutOuts As Double = 0
        Dim DEF As Double = 0

        Dim posLoop As Integer

        For posLoop = 0 To 9
            totalErrors += errors(posLoop)
            totalAssists += assists(posLoop)
            totalPutOuts += putouts(posLoop)
        Next

        ' A player with no chances at all would divide by zero, so he gets 0 and the result "000".
        If totalErrors + totalPutOuts + totalAssists > 0 Then
            DEF = (totalPutOuts + totalAssists) / (totalErrors + totalPutOuts + totalAssists)
        Else
            DEF = 0
        End If

        ' For example, 90 putouts, 8 assists and 2 errors give 98 / 100 = 0.98, which becomes
        ' "980".
        retStr = Format((DEF * 1000), "000")

        ' A perfect average formats as "1000", and so does one that rounds up from 999.5. Both are
        ' capped to "999" to keep the field at three characters.
        If CInt(retStr) >= 1000 Then
            retStr = "999"
            Return retStr
        End If
        Return retStr

    End Function
    ''' <summary>
    ''' Picks the index with the most games among 0 to 9 and returns it as a two-digit code one
    ''' higher than the index. A player with no games at all falls back to index 0 and gets "01".
    ''' </summary>
    Private Function GetPlayerPosition(ByVal pos() As Double) As String
        'returns a position number
        'so, for each fielding position, we'll get the highest one

        Dim highestPosition As Double = 0
        Dim posLoop As Integer
        Dim retStr As String = ""

        For posLoop = 0 To 9
            ' highestPosition is a Double, so CInt turns it into an array index. The strict ">"
            ' keeps the lower index on ties.
            If pos(posLoop) > pos(CInt(highestPosition)) Then
                highestPosition = posLoop
            End If
        Next

        ' The loop only reaches index 9, so the highest code returned is "10".
        Select Case highestPosition
            Case 0
                retStr = "01"
            Case 1
                retStr = "02"
            Case 2
                retStr = "03"
            Case 3
                retStr = "04"
            Case 4
                retStr = "05"
            Case 5
                retStr = "06"
            Case 6
                retStr = "07"
            Case 7
                retStr = "08"
            Case 8
                retStr = "09"
            Case 9
                retStr = "10"
            Case 10
                retStr = "XX"
            Case 11
                retStr = "XX"
        End Select
        Return retStr

    End Function

    ''' <summary>
    ''' Builds one fixed-width batter line. Each number is right-aligned by putting spaces in front,
    ''' worked out from the width of its CStr form. The name must be at most 18 characters, because
    ''' StrDup needs a count that is not negative.
    ''' </summary>
    Private Function DoBatterLine(ByVal pPos As String, ByVal pName As String, ByVal pBat As String, ByVal ab As Double, ByVal h As Double, ByVal b2 As Double, ByVal b3 As Double, ByVal hr As Double, ByVal bb As Double, ByVal so As Double, ByVal rbi As Double, ByVal errDEF As String, ByVal sb As Double, ByVal cs As Double, ByVal g As Double, ByVal gamp As String) As String
        Dim strOut As String = ""


        ' pPos must be numeric text. For example, "06" becomes six spaces, then "06", then a
        ' space.
        strOut = Format(CInt(pPos), "      00 ")
        strOut &= pName & StrDup(18 - pName.Length, " ")
        ' AB takes 3 columns, and H, 2B, 3B, HR, BB, K and RBI take 4 each. For example, ab = 512
        ' gets no padding, and h = 145 becomes " 145". Values wider than their column make
        ' StrDup's count negative.
        strOut &= StrDup(3 - CStr(ab).Length, " ") & Format(ab, "##0") & StrDup(4 - CStr(h).Length, " ") & Format(h, "##0") & StrDup(4 - CStr(b2).Length, " ") & Format(b2, "##0") & StrDup(4 - CStr(b3).Length, " ") & Format(b3, "##0") & StrDup(4 - CStr(hr).Length, " ") & Format(hr, "##0") & StrDup(4 - CStr(bb).Length, " ") & Format(bb, "##0") & StrDup(4 - CStr(so).Length, " ") & Format(so, "##0") & StrDup(4 - CStr(rbi).Length, " ") & Format(rbi, "##0")
        strOut &= " " & pBat
        ' After the bats value come the DEF slot (4 wide), SB (3), CS (3) and games (4), then a
        ' space and the position list from GetPlayerGamPLine.
        strOut = strOut & StrDup(4 - errDEF.Length, " ") & errDEF & StrDup(3 - CStr(sb).Length, " ") & Format(sb, "##0") & StrDup(3 - CStr(cs).Length, " ") & Format(cs, "##0") & StrDup(4 - CStr(g).Length, " ") & Format(g, "##0") & " " & gamp

        Return strOut

    End Function
    ''' <summary>
    ''' Builds the pitcher form of the fixed-width line: name and pitching stats, an era string 4
    ''' wide, pThrows, and then won, lost, saves, games, st and five batting totals.
    ''' </summary>
    Private Function DoPitcherLine(ByVal pPos As String, ByVal pName As String, ByVal pThrows As String, ByVal inn As Double, ByVal h As Double, ByVal b2 As Double, ByVal b3 As Double, ByVal hr As Double, ByVal bb As Double, ByVal so As Double, ByVal era As String, ByVal w As Double, ByVal l As Double, ByVal s As Double, ByVal g As Double, ByVal st As Double, ByVal pAB As Double, ByVal pH As Double, ByVal pHR As Double, ByVal pBB As Double, ByVal pSO As Double) As String

        Dim strOut As String
        ' The two branches differ only in how the five batting totals at the end are formatted.
        If pAB > 0 Then
            strOut = Format(CInt(pPos), "      00 ")
            strOut &= pName & StrDup(18 - pName.Length, " ")
            strOut &= StrDup(3 - CStr(inn).Length, " ") & Format(inn, "##0") & StrDup(4 - CStr(h).Length, " ") & Format(h, "##0") & StrDup(4 - CStr(b2).Length, " ") & Format(b2, "##0") & StrDup(4 - CStr(b3).Length, " ") & Format(b3, "##0") & StrDup(4 - CStr(hr).Length, " ") & Format(hr, "##0") & StrDup(4 - CStr(bb).Length, " ") & Format(bb, "##0") & StrDup(4 - CStr(so).Length, " ") & Format(so, "##0")
            strOut = strOut & StrDup(4 - era.Length, " ") & era
            strOut = strOut & " " & pThrows
            ' pAB gets a 7-wide column, which separates the batting totals from the pitching
            ' columns before them.
            strOut = strOut & StrDup(4 - CStr(w).Length, " ") & Format(w, "##0") & StrDup(3 - CStr(l).Length, " ") & Format(l, "##0") & StrDup(3 - CStr(s).Length, " ") & Format(s, "##0") & StrDup(4 - CStr(g).Length, " ") & Format(g, "##0") & StrDup(4 - CStr(st).Length, " ") & Format(st, "##0") & StrDup(7 - CStr(pAB).Length, " ") & Format(pAB, "##0") & StrDup(4 - CStr(pH).Length, " ") & Format(pH, "##0") & StrDup(3 - CStr(pHR).Length, " ") & Format(pHR, "##0") & StrDup(4 - CStr(pBB).Length, " ") & Format(pBB, "##0") & StrDup(4 - CStr(pSO).Length, " ") & Format(pSO, "##0")
        Else
            strOut = Format(CInt(pPos), "      00 ")
            strOut &= pName & StrDup(18 - pName.Length, " ")
            strOut &= StrDup(3 - CStr(inn).Length, " ") & Format(inn, "##0") & StrDup(4 - CStr(h).Length, " ") & Format(h, "##0") & StrDup(4 - CStr(b2).Length, " ") & Format(b2, "##0") & StrDup(4 - CStr(b3).Length, " ") & Format(b3, "##0") & StrDup(4 - CStr(hr).Length, " ") & Format(hr, "##0") & StrDup(4 - CStr(bb).Length, " ") & Format(bb, "##0") & StrDup(4 - CStr(so).Length, " ") & Format(so, "##0")
            strOut = strOut & StrDup(4 - era.Length, " ") & era
            strOut = strOut & " " & pThrows
            ' "###" has no required digit, so a zero prints as nothing. The padding is still
            ' worked out from CStr(0), which is one character long.
            strOut = strOut & StrDup(4 - CStr(w).Length, " ") & Format(w, "##0") & StrDup(3 - CStr(l).Length, " ") & Format(l, "##0") & StrDup(3 - CStr(s).Length, " ") & Format(s, "##0") & StrDup(4 - CStr(g).Length, " ") & Format(g, "##0") & StrDup(4 - CStr(st).Length, " ") & Format(st, "##0") & StrDup(7 - CStr(pAB).Length, " ") & Format(pAB, "###") & StrDup(4 - CStr(pH).Length, " ") & Format(pH, "###") & StrDup(3 - CStr(pHR).Length, " ") & Format(pHR, "###") & StrDup(4 - CStr(pBB).Length, " ") & Format(pBB, "###") & StrDup(4 - CStr(pSO).Length, " ") & Format(pSO, "###")
        End If

        Return strOut

    End Function


End Class
