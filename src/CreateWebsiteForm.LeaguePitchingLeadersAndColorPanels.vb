' Builds a static HTML page of pitching leaders for each league in a Jet database, and lets the
' user pick report colors by clicking color panels. The report first reads the distinct league
' codes. For each league it runs eight ranked queries and keeps up to 25 formatted rows per query
' in a grid of prebuilt HTML cell strings. It then prints that grid as three bands, each holding
' three stats side by side. The report depends on the form fields mdbDir, ssnFile and webDir and
' on the PitchingLeadersReport color fields. Each click handler stores the chosen color in a form
' field and then calls SetUpColors.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.OleDb

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes LeaguePitchingLeaders.html in one pass. It gathers the leagues, then for each league
    ''' fills a 9 by 25 grid of cell strings from eight queries, then prints the grid. Nothing is
    ''' returned. A failed league query ends the method before the file is opened, while a failed
    ''' category query only leaves that category blank.
    ''' </summary>
    Private Sub DoLeaguePitchingLeadersA()

        ProgressLabel.Text = "Creating League Pitching Leaders Report..."
        ' DoEvents lets the label repaint before the long database work blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        Dim liRowCount As Integer
        Dim Data_Adapter1 As System.Data.OleDb.OleDbDataAdapter
        Dim Data_Set As System.Data.DataSet
        Dim Data_String As String
        Dim lVariableDataSQL(15) As String
        Dim lColHead(15) As String
        Dim lAlternateRow As Boolean
        Dim lLgArray() As String
        Dim lLgTotal As Integer
        Dim lLgCt As Integer
        Dim lRowsNeeded As Integer
        Dim lTopPlayer As Integer
        Dim lResultsArray(,) As String
        Dim lColCount As Integer
        Dim i As Integer
        Dim lCurrentFile As Integer
        Dim lListLimit As Integer
        Dim lPageBackColor As String
        Dim lPageTextColor As String
        Dim lTitleBackColor As String
        Dim lTitleTextColor As String
        Dim lDataLineBackColor As String
        Dim lDataLineTextColor As String
        Dim lAltDataLineBackColor As String
        Dim lAltDataLineTextColor As String
        Dim lLinkColor As String

        ' GetColorAsText gives the text that is written after a "#" in the HTML color attributes
        ' below, so each of these values must be a hex color without the leading "#".
        lPageBackColor = GetColorAsText(PitchingLeadersReportPageBackColor)
        lPageTextColor = GetColorAsText(PitchingLeadersReportPageTextColor)
        lTitleBackColor = GetColorAsText(PitchingLeadersReportTitleBackColor)
        lTitleTextColor = GetColorAsText(PitchingLeadersReportTitleTextColor)
        lDataLineBackColor = GetColorAsText(PitchingLeadersReportDataLineBackColor)
        lDataLineTextColor = GetColorAsText(PitchingLeadersReportDataLineTextColor)
        lAltDataLineBackColor = GetColorAsText(PitchingLeadersReportAltDataLineBackColor)
        lAltDataLineTextColor = GetColorAsText(PitchingLeadersReportAltDataLineTextColor)
        lLinkColor = GetColorAsText(PitchingLeadersReportLinkColor)

        lCurrentFile = 0

        ' The path is a plain concatenation, so mdbDir must already end with a path separator for
        ' the Jet 4.0 provider to find the file.
        Data_String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mdbDir & ssnFile

        ' The 25-row limit is tied to ReDim lResultsArray(8, 24) below. Raising it past 25 would
        ' index past the grid. Making it even would break the match between text color and row
        ' shading, which depends on an odd row count.
        lListLimit = 25

        ReDim lVariableDataSQL(15)
        ReDim lColHead(15)
        ReDim lLgArray(0)

        Data_Set = New System.Data.DataSet
        ' The default result table is mapped to the name "Pitching_Summary", so the With block
        ' below can find it by that name instead of by index.
        Data_Adapter1 = New System.Data.OleDb.OleDbDataAdapter("SELECT DISTINCT PLeague FROM Pitching_Summary", Data_String)
        Data_Adapter1.TableMappings.Add("Table", "Pitching_Summary")

        Try
            Data_Adapter1.Fill(Data_Set)
        Catch ExcA As Exception
            ' The error is shown in a message box, and without the league list no page is
            ' written.
            MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbNewLine & vbNewLine & ExcA.Message, MsgBoxStyle.Critical, "DALTETEC Database")
            Exit Sub
        End Try
        With Data_Set.Tables("Pitching_Summary")
            lLgTotal = 0
            For liRowCount = 0 To .Rows.Count - 1
                ' In Visual Basic, comparing a string to Nothing with = is true for an empty
                ' string, so blank league codes are skipped here, along with "Z" and a single
                ' space.
                If .Rows(liRowCount).Item(0).ToString = Nothing Then
                ElseIf .Rows(liRowCount).Item(0).ToString = "Z" Then
                ElseIf .Rows(liRowCount).Item(0).ToString = " " Then
                Else
                    ' The array grows by one slot per accepted league. If no league is accepted,
                    ' lLgTotal stays 0, the league loop never runs, and the page holds only its
                    ' opening and closing tags.
                    ReDim Preserve lLgArray(lLgTotal)
                    lLgArray(lLgTotal) = .Rows(liRowCount).Item(0).ToString
                    lLgTotal = lLgTotal + 1
                End If
            Next liRowCount
        End With
        Data_Set.Dispose()

        Data_Adapter1.Dispose()

        ' Header index k labels the results of query k. Slot 8 is a blank title that fills the
        ' third position of the last band, because there are only eight stats.
        lColHead(0) = "Innings"
        lColHead(1) = "Wins"
        lColHead(2) = "ERA"
        lColHead(3) = "Strike Outs"
        lColHead(4) = "Saves"
        lColHead(5) = "Complete Games"
        lColHead(6) = "ShutOuts"
        lColHead(7) = "Opponents Batting Average"
        lColHead(8) = " "

        lAlternateRow = False
        lLgCt = 0

        ' OpenMode.Output creates the file or truncates an existing one, so every run rewrites the
        ' whole page.
        lCurrentFile = FreeFile()
        FileOpen(lCurrentFile, webDir & "LeaguePitchingLeaders.html", OpenMode.Output, OpenAccess.Write)

        PrintLine(lCurrentFile, "<HTML>")
        PrintLine(lCurrentFile, "<HEAD><TITLE>League Pitching Leaders</TITLE></HEAD>")
        ' The link and visited-link colors are the same value, so visited team links keep the
        ' configured link color.
        PrintLine(lCurrentFile, "<BODY BGCOLOR=""#" & lPageBackColor & """ LINK=""#" & lLinkColor & """ VLINK=""#" & lLinkColor & """ TEXT=""#" & lPageTextColor & """>")
        PrintLine(lCurrentFile, "<CENTER><FONT FACE=""Tahoma"">")

        For lLgCt = 0 To lLgTotal - 1
            ' Every league starts from empty cells, so a short list shows none of the league
            ' before it.
            '8 means 8 individual stats (0 to 7) and 1 last row of blanks
            ReDim lResultsArray(8, 24)
            '************************************************************************
            'This code fills the array with empty strings so that any unused cells show up blank.
            '************************************************************************
            For i = 0 To lListLimit - 1
                lResultsArray(0, i) = ""
                lResultsArray(1, i) = ""
                lResultsArray(2, i) = ""
                lResultsArray(3, i) = ""
                lResultsArray(4, i) = ""
                lResultsArray(5, i) = ""
                lResultsArray(6, i) = ""
                lResultsArray(7, i) = ""
                lResultsArray(8, i) = ""
            Next

            '*************************************************************************************
            'This builds the SQL statement for the Variable part of the query.
            'The league is passed as a parameter.
            '*************************************************************************************
            lVariableDataSQL(0) = "SELECT PNam, PInns, P3rds, PHits, PGames, PLeague, (PInns+(P3rds/3)) AS PInnings, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY (PInns+(P3rds/3)) DESC, PNam ASC"
            ' Each counting query puts its ranked stat in column 5. The printing code reads column
            ' 5 by position, so these column lists must keep that order. Ties are broken by name,
            ' ascending.
            lVariableDataSQL(1) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PWin, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PWin DESC, PNam ASC"
            ' ERA is earned runs times nine over innings, with thirds counted as fractions. For
            ' example, 60 earned runs over 180 innings gives 540 / 180 = 3.00. Only pitchers with
            ' at least 163 innings qualify, and the lowest ERA ranks first.
            lVariableDataSQL(2) = "SELECT PNam, PInns, P3rds, PLeague, PERuns, PThrows,((PERuns*9)/(PInns+(P3rds/3))) AS PERA, PTmNam FROM Pitching_Summary WHERE (PInns+(P3rds/3)) >= 163 AND PLeague = ? ORDER BY ((PERuns*9)/(PInns+(P3rds/3))) ASC, PNam ASC"
            lVariableDataSQL(3) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSOs, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PSOs DESC, PNam ASC"
            lVariableDataSQL(4) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PSave, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PSave DESC, PNam ASC"
            lVariableDataSQL(5) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PCGs, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PCGs DESC, PNam ASC"
            lVariableDataSQL(6) = "SELECT PNam, PInns, P3rds, PLeague, PGames, PShOs, PTmNam FROM Pitching_Summary WHERE PLeague = ? ORDER BY PShOs DESC, PNam ASC"
            ' Opponents' average is hits over batters faced less walks and hit batters. For
            ' example, 50 / (250 - 40 - 6) = 50 / 204 ≈ .245. Only pitchers with at least 325
            ' batters faced qualify, and the lowest average ranks first. Here the computed value
            ' is column 6, so column 5 holds PThrows until the value is copied over it.
            lVariableDataSQL(7) = "SELECT PNam, PBBs, PHB, PBF, PHits, PThrows, (PHits/(PBF-PBBs-PHB)) AS POBA, PTmNam, PLeague FROM Pitching_Summary WHERE PBF >= 325 AND PLeague = ? ORDER BY (PHits/(PBF-PBBs-PHB)) ASC, PNam ASC"

            ' Each league gets its own heading and its own table, one after another in the same
            ' file.
            PrintLine(lCurrentFile, "<CENTER><H2>Pitching Leaders For League " & lLgArray(lLgCt) & "</H2></CENTER>")

            For i = 0 To 7

                ProgressLabel.Text = "Creating League(" & lLgArray(lLgCt) & ") Pitching Leaders Part " & i & "..."
                System.Windows.Forms.Application.DoEvents()

                Data_Set = New System.Data.DataSet
                Data_Adapter1 = New System.Data.OleDb.OleDbDataAdapter(lVariableDataSQL(i), Data_String)
                ' OLE DB fills "?" placeholders by position and ignores the parameter name. This
                ' one parameter binds to the single "?" in whichever query is selected.
                Data_Adapter1.SelectCommand.Parameters.AddWithValue("@PLeague", lLgArray(lLgCt))

                ' The adapter opens and closes its own connection from the connection string, once
                ' for each category.
                Try
                    Data_Adapter1.Fill(Data_Set)
                Catch ExcB As Exception
                    MsgBox("Error filling dataset from file " & mdbDir & ssnFile & vbNewLine & vbNewLine & ExcB.Message, MsgBoxStyle.Critical, "DALTETEC Database")
                    ' A category whose query fails is left out.
                    Continue For
                End Try

                ' For the three computed stats, the formatted value is written over column 5
                ' (league or throws), so the printing loop can always read column 5. Only the
                ' first 25 rows are formatted, which are the only rows printed.
                If i = 0 Then
                    lTopPlayer = 0
                    With Data_Set.Tables(0)
                        For liRowCount = 0 To .Rows.Count - 1
                            ' Innings include thirds. For example, 200 innings plus 2 thirds is
                            ' 200.666…, which formats to "200.7".
                            .Rows(liRowCount).Item(5) = Format(CDbl(.Rows(liRowCount).Item(6).ToString), "#####.0")
                            lTopPlayer = lTopPlayer + 1
                            If lTopPlayer = lListLimit Then
                                Exit For
                            End If
                        Next liRowCount
                    End With

                ElseIf i = 2 Then
                    lTopPlayer = 0
                    With Data_Set.Tables(0)
                        For liRowCount = 0 To .Rows.Count - 1
                            ' With "#" placeholders a value below 1 has no leading zero: 3 formats
                            ' as "3.00", and 0.5 as ".50".
                            .Rows(liRowCount).Item(5) = Format(CDbl(.Rows(liRowCount).Item(6).ToString), "###.00")
                            lTopPlayer = lTopPlayer + 1
                            If lTopPlayer = lListLimit Then
                                Exit For
                            End If
                        Next liRowCount
                    End With

                ElseIf i = 7 Then
                    lTopPlayer = 0
                    With Data_Set.Tables(0)
                        For liRowCount = 0 To .Rows.Count - 1
                            ' An average of 0.2451 formats as ".245". The three decimals match the
                            ' usual batting-average display.
                            .Rows(liRowCount).Item(5) = Format(CDbl(.Rows(liRowCount).Item(6).ToString), "#.000")
                            lTopPlayer = lTopPlayer + 1
                            If lTopPlayer = lListLimit Then
                                Exit For
                            End If
                        Next liRowCount
                    End With
                End If

                lTopPlayer = 0

                ' Each printed row becomes one string of three cells: the name, a team link to
                ' "<team>-Pitching.html", and the value right-aligned. A league with fewer than 25
                ' qualifiers leaves the remaining cells empty.
                With Data_Set.Tables(0)
                    For liRowCount = 0 To .Rows.Count - 1
                        ' This flag sets only the cell text color, to match the background of
                        ' the row the cell is printed in: its band (three stats) and rank, as the
                        ' bands are shaded below.
                        lAlternateRow = ((i \ 3) + liRowCount) Mod 2 = 0
                        If lAlternateRow = True Then
                            lResultsArray(i, liRowCount) = "<TD><FONT COLOR=""#" & lAltDataLineTextColor & """>" & .Rows(liRowCount).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & lAltDataLineTextColor & """><A HREF=""" & .Rows(liRowCount).Item("PTmNam").ToString & "-Pitching.html"">" & .Rows(liRowCount).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & lAltDataLineTextColor & """>" & .Rows(liRowCount).Item(5).ToString & "</FONT></TD>"
                        Else
                            lResultsArray(i, liRowCount) = "<TD><FONT COLOR=""#" & lDataLineTextColor & """>" & .Rows(liRowCount).Item("PNam").ToString & "</FONT></TD><TD><FONT COLOR=""#" & lDataLineTextColor & """><A HREF=""" & .Rows(liRowCount).Item("PTmNam").ToString & "-Pitching.html"">" & .Rows(liRowCount).Item("PTmNam").ToString & "</A></FONT></TD><TD ALIGN=RIGHT><FONT COLOR=""#" & lDataLineTextColor & """>" & .Rows(liRowCount).Item(5).ToString & "</FONT></TD>"
                        End If

                        lTopPlayer = lTopPlayer + 1
                        ' Rows beyond the limit are never stored, so the grid cannot overflow its
                        ' 25 columns.
                        If lTopPlayer = lListLimit Then
                            Exit For
                        End If
                    Next liRowCount
                End With

                ' The adapter and dataset are released after each category, because new ones are
                ' created on the next pass.
                Data_Adapter1.Dispose()
                Data_Set.Dispose()
            Next i
            ' lColCount is the first stat of the current band. It steps 0, 3, 6, so the last band
            ' uses stats 6 and 7 plus the always-empty slot 8.
            lColCount = 0
            ' Shading restarts for each league, so every league's table is shaded the same way.
            lAlternateRow = False

            PrintLine(lCurrentFile, "<TABLE WIDTH=100% BORDER=0 CELLBORDER=0 CELLPADDING=0 CELLSPACING=0>")

            ' CInt(9 / 3) - 1 = 2, giving three bands of three stat slots each.
            For i = 0 To CInt(9 / 3) - 1
                ' COLSPAN=3 spans the three TDs of a result cell, and COLSPAN=10 spans the ten
                ' &nbsp spacer cells between stats. These counts must change together with the row
                ' layout below.
                PrintLine(lCurrentFile, "<TR BGCOLOR=""#" & lTitleBackColor & """><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & lTitleTextColor & """>" & lColHead(lColCount) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & lTitleTextColor & """>" & lColHead(lColCount + 1) & "</FONT></B></TD><TD COLSPAN=10>&nbsp</TD><TD COLSPAN=3 ALIGN=CENTER><B><FONT COLOR=""#" & lTitleTextColor & """>" & lColHead(lColCount + 2) & "</FONT></B></TD></TR>")
                For lRowsNeeded = 0 To lListLimit - 1
                    ' The flag keeps toggling across bands without a reset. With 25 rows per band,
                    ' band 0 ends on its 25th toggle (True), so band 1 rank 0 is the 26th toggle
                    ' (False). This agrees with the (i \ 3 + rank) Mod 2 rule used for text
                    ' colors.
                    lAlternateRow = Not lAlternateRow
                    If lAlternateRow = True Then
                        ' An empty grid cell adds no TD at all, so a blank rank prints only the
                        ' spacer cells and any non-empty stats.
                        PrintLine(lCurrentFile, "<TR BGCOLOR=""#" & lAltDataLineBackColor & """>" & lResultsArray(lColCount, lRowsNeeded) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & lResultsArray(lColCount + 1, lRowsNeeded) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & lResultsArray(lColCount + 2, lRowsNeeded) & "</TR>")
                    Else
                        PrintLine(lCurrentFile, "<TR BGCOLOR=""#" & lDataLineBackColor & """>" & lResultsArray(lColCount, lRowsNeeded) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & lResultsArray(lColCount + 1, lRowsNeeded) & "<TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD><TD>&nbsp</TD>" & lResultsArray(lColCount + 2, lRowsNeeded) & "</TR>")
                    End If
                Next lRowsNeeded
                ' Moves to the next band's three stats. This step must match the three slots
                ' printed in each row above.
                lColCount = lColCount + 3
            Next i
            PrintLine(lCurrentFile, "</TABLE>")
            PrintLine(lCurrentFile, "<BR><BR>")
        Next lLgCt
        ' These closing tags balance the BODY, CENTER and FONT opened before the league loop, and
        ' are written even when no league was found.
        PrintLine(lCurrentFile, "</FONT></CENTER>")
        PrintLine(lCurrentFile, "</BODY>")
        PrintLine(lCurrentFile, "</HTML>")
        ' Closing the file number flushes the page to disk and frees the number for the next
        ' FreeFile call.
        FileClose(lCurrentFile)

    End Sub

    ''' <summary>
    ''' The dialog opens on the panel's current BackColor, not on the stored field. Only an OK
    ''' result stores the new color and calls SetUpColors. Cancel changes nothing.
    ''' </summary>
    Private Sub StandingsPageColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsPageColorPanel.Click
        CustomColorDialog.Color = StandingsPageColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The same seed, show and store-on-OK pattern as the page background handler, writing the
    ''' standings page text color instead.
    ''' </summary>
    Private Sub StandingsPageTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsPageTextColorPanel.Click
        CustomColorDialog.Color = StandingsPageTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The standings title band background is chosen here, separately from the title text color set
    ''' by the next handler.
    ''' </summary>
    Private Sub StandingsTitleBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsTitleBackColorPanel.Click
        CustomColorDialog.Color = StandingsTitleBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub StandingsTitleTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsTitleTextColorPanel.Click
        CustomColorDialog.Color = StandingsTitleTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The league and division heading colors have their own background and text pair, distinct
    ''' from the title pair.
    ''' </summary>
    Private Sub StandingsLgDivBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsLgDivBackColorPanel.Click
        CustomColorDialog.Color = StandingsLgDivBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub StandingsLgDivTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsLgDivTextColorPanel.Click
        CustomColorDialog.Color = StandingsLgDivTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The standings data-line pair and the alternate data-line pair below are kept as four
    ''' separate fields: two backgrounds and two text colors.
    ''' </summary>
    Private Sub StandingsDataLineBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsDataLineBackColorPanel.Click
        CustomColorDialog.Color = StandingsDataLineBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub StandingsDataLineTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsDataLineTextColorPanel.Click
        CustomColorDialog.Color = StandingsDataLineTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub StandingsAltDataLineBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsAltDataLineBackColorPanel.Click
        CustomColorDialog.Color = StandingsAltDataLineBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub StandingsAltDataLineTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsAltDataLineTextColorPanel.Click
        CustomColorDialog.Color = StandingsAltDataLineTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsAltDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The standings link color is a single field. The dialog still starts from the panel's current
    ''' color, so pressing OK without a change stores the same color again.
    ''' </summary>
    Private Sub StandingsLinkColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandingsLinkColorPanel.Click
        CustomColorDialog.Color = StandingsLinkColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            StandingsLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The game report handlers follow the standings pattern. This panel, named PageColor, stores
    ''' into GameReportPageBackColor.
    ''' </summary>
    Private Sub GameReportPageColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportPageColorPanel.Click
        CustomColorDialog.Color = GameReportPageColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' Only the chosen field differs from the other handlers. A color picked here does not affect
    ''' the standings fields.
    ''' </summary>
    Private Sub GameReportPageTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportPageTextColorPanel.Click
        CustomColorDialog.Color = GameReportPageTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub GameReportTitleBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportTitleBackColorPanel.Click
        CustomColorDialog.Color = GameReportTitleBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' Title text is stored apart from the title background, so the two can be chosen
    ''' independently.
    ''' </summary>
    Private Sub GameReportTitleTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportTitleTextColorPanel.Click
        CustomColorDialog.Color = GameReportTitleTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The game report has its own league and division heading pair, separate from the standings
    ''' one.
    ''' </summary>
    Private Sub GameReportLgDivBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportLgDivBackColorPanel.Click
        CustomColorDialog.Color = GameReportLgDivBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub GameReportLgDivTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportLgDivTextColorPanel.Click
        CustomColorDialog.Color = GameReportLgDivTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' Plain data-line background for the game report. The alternate background is chosen by its
    ''' own panel below.
    ''' </summary>
    Private Sub GameReportDataLineBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportDataLineBackColorPanel.Click
        CustomColorDialog.Color = GameReportDataLineBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub GameReportDataLineTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportDataLineTextColorPanel.Click
        CustomColorDialog.Color = GameReportDataLineTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The alternate data-line background is stored separately, so rows can alternate between two
    ''' backgrounds.
    ''' </summary>
    Private Sub GameReportAltDataLineBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportAltDataLineBackColorPanel.Click
        CustomColorDialog.Color = GameReportAltDataLineBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub GameReportAltDataLineTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportAltDataLineTextColorPanel.Click
        CustomColorDialog.Color = GameReportAltDataLineTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportAltDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' As in every handler, the new link color is stored before SetUpColors runs.
    ''' </summary>
    Private Sub GameReportLinkColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GameReportLinkColorPanel.Click
        CustomColorDialog.Color = GameReportLinkColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            GameReportLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The batting report handlers use the same pattern. This panel, named PageColor, stores into
    ''' BattingReportPageBackColor.
    ''' </summary>
    Private Sub BattingReportPageColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportPageColorPanel.Click
        CustomColorDialog.Color = BattingReportPageColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub BattingReportPageTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportPageTextColorPanel.Click
        CustomColorDialog.Color = BattingReportPageTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' Batting title background and title text are set by two separate panels.
    ''' </summary>
    Private Sub BattingReportTitleBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportTitleBackColorPanel.Click
        CustomColorDialog.Color = BattingReportTitleBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub BattingReportTitleTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportTitleTextColorPanel.Click
        CustomColorDialog.Color = BattingReportTitleTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' Batting league and division heading colors form their own pair.
    ''' </summary>
    Private Sub BattingReportLgDivBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportLgDivBackColorPanel.Click
        CustomColorDialog.Color = BattingReportLgDivBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub BattingReportLgDivTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportLgDivTextColorPanel.Click
        CustomColorDialog.Color = BattingReportLgDivTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The batting plain and alternate data-line colors are set by separate handlers that share the
    ''' same dialog.
    ''' </summary>
    Private Sub BattingReportDataLineBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportDataLineBackColorPanel.Click
        CustomColorDialog.Color = BattingReportDataLineBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    Private Sub BattingReportDataLineTextColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportDataLineTextColorPanel.Click
        CustomColorDialog.Color = BattingReportDataLineTextColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub

    ''' <summary>
    ''' The shared CustomColorDialog is reseeded from this panel on every click, so a color picked
    ''' for another panel does not carry over.
    ''' </summary>
    Private Sub BattingReportAltDataLineBackColorPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BattingReportAltDataLineBackColorPanel.Click
        CustomColorDialog.Color = BattingReportAltDataLineBackColorPanel.BackColor
        Dim dr As DialogResult = CustomColorDialog.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            BattingReportAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If
    End Sub


End Class
