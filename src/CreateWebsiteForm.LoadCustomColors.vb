' Restores the form's HTML report colors from a comma-separated text file in the application
' directory, and first writes a default file when none exists. Each line of the file holds one
' color. Its position in the file alone decides which of 77 color fields it fills: seven report
' groups of 11 slots each, read in a fixed order. When no file exists, the seven reset routines
' and then the save routine run before the read, so the read that follows loads the file that save
' just produced. After all lines are read, SetUpColors is called, so it works from the freshly
' loaded values.
Imports ADODB
Imports System.IO
Imports System.Math

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region " Color Routines "

    ''' <summary>
    ''' The steps run in this order: create the file if it is missing, read it, then call
    ''' SetUpColors. The read always happens, even right after defaults were saved, so the colors in
    ''' memory end up as the file says rather than as the reset routines left them.
    ''' </summary>
    Private Sub LoadCustomColors()

        ' before loading the colors from the file, be sure to create
        ' the file if it doesnt exist

        Dim FileNo As Integer


        ' The file name is joined straight onto appDir. For this check and the FileOpen below to
        ' point at a file inside that folder, appDir has to end with a path separator.
        If Not File.Exists(appDir & "HTML-Colors.dat") Then
            ' initialize the colors to the defaults
            ResetDefaultStandingsColors()
            ResetDefaultGameReportColors()
            ResetDefaultBattingReportColors()
            ResetDefaultPitchingReportColors()
            ResetDefaultFieldingReportColors()
            ResetDefaultBattingLeadersReportColors()
            ' All seven groups are reset before the save so each group holds default values when
            ' the file is written. Dropping one call here would leave that group with whatever it
            ' held before.
            ResetDefaultPitchingLeadersReportColors()

            ' Gives the read below a file to open; FileOpen in Input mode raises an error on a
            ' missing file.
            SaveCustomColors()
        End If


        'load the page colors 
        FileNo = FreeFile()

        Dim ColorStr As String = ""
        ' CNum counts the lines read so far and serves as the slot index; starting at 0 makes the
        ' first line fill case 0.
        Dim CNum As Integer = 0
        ' Holds the comma fields of the current line. Index 0 is never read; indexes 1, 2 and 3
        ' are passed to FromArgb as red, green and blue.
        Dim sSplit() As String

        ' FreeFile supplies an unused file number, and this numbered handle stays open until
        ' FileClose after the loop.
        FileOpen(FileNo, appDir & "HTML-Colors.dat", OpenMode.Input, OpenAccess.Read)
        ' The loop stops at end of file, not after 77 lines. An empty file changes no color, a
        ' short file leaves later slots at their earlier values, and lines past the 77th fall
        ' through the Select unused.
        Do Until EOF(FileNo)
            ColorStr = LineInput(FileNo)
            ' Example: a line whose fields after the first are " 10", " 20", " 30" gives
            ' Color.FromArgb(10, 20, 30) once Trim and CInt are applied. A line with fewer than
            ' four fields raises an index error at sSplit(1), sSplit(2) or sSplit(3). A
            ' non-numeric field makes CInt throw, and a value outside 0 to 255 makes FromArgb
            ' throw.
            sSplit = Split(ColorStr, ",")
            ' Every group uses the same 11-slot layout: page back, page text, title back, title
            ' text, league/division back and text, data line back and text, alternate data line
            ' back and text, then link. Worked example: CNum 40 is 40 - 33 = 7 steps into the
            ' pitching group, so it sets the pitching data line text color.
            Select Case CNum

                ' Groups start at 0, 11, 22, 33, 44, 55 and 66. Inserting a slot anywhere moves
                ' every later line onto the wrong color unless whatever writes the file changes in
                ' the same way.
                Case 0
                    ' standings page
                    StandingsPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 1
                    ' standings text color
                    StandingsPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 2
                    ' standings title
                    StandingsTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 3
                    ' standings title text
                    StandingsTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 4
                    ' standings div/lg
                    StandingsLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 5
                    ' standing div text
                    StandingsLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 6
                    ' standings databack
                    StandingsDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 7
                    ' standings datatext
                    StandingsDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 8
                    ' standings databack alt
                    StandingsAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 9
                    ' standings datatext alt
                    StandingsAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' Slot 10 = 0 + 10 is the last of the standings group, its link color.
                Case 10
                    ' standings link color
                    StandingsLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' The game report group begins at 11 = 1 × 11.
                Case 11
                    ' game report
                    GameReportPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 12 is the second step of the game report group, its page text color.
                Case 12
                    GameReportPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 13
                    ' game report title
                    GameReportTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 14
                    ' game report title text 
                    GameReportTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 15
                    ' game report div/lg
                    GameReportLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 16
                    ' gp rpt div text
                    GameReportLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 17
                    ' game report databack
                    GameReportDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 18
                    ' game report datatext
                    GameReportDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 19
                    ' game report databack alt
                    GameReportAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 20
                    ' game report datatext alt
                    GameReportAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 21 = 11 + 10 closes the game report group.
                Case 21
                    ' game rpt link color
                    GameReportLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' The batting report group begins at 22 = 2 × 11.
                Case 22
                    ' batting report
                    BattingReportPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 23 is the page text color of the batting report group.
                Case 23
                    BattingReportPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 24
                    ' bat report title
                    BattingReportTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 25
                    ' bat report title text 
                    BattingReportTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 26
                    ' bat report div/lg
                    BattingReportLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 27
                    ' bat rpt div text
                    BattingReportLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 28
                    ' bat report databack
                    BattingReportDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 29
                    ' bat report datatext
                    BattingReportDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 30
                    ' bat report databack alt
                    BattingReportAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 31
                    ' bat report datatext alt
                    BattingReportAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 32
                    ' batrpt link color
                    BattingReportLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' The pitching report group begins at 33 = 3 × 11.
                Case 33
                    ' pitching report
                    PitchingReportPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 34 is the page text color of the pitching report group.
                Case 34
                    PitchingReportPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 35
                    ' ptch report title
                    PitchingReportTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 36
                    ' ptch report title text 
                    PitchingReportTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 37
                    ' ptch report div/lg
                    PitchingReportLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 38
                    ' ptch rpt div text
                    PitchingReportLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 39
                    ' ptch report databack
                    PitchingReportDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 40
                    ' ptch report datatext
                    PitchingReportDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 41
                    ' ptch report databack alt
                    PitchingReportAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 42
                    ' ptch report datatext alt
                    PitchingReportAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 43
                    ' ptchrpt link color
                    PitchingReportLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' The fielding report group begins at 44 = 4 × 11.
                Case 44
                    ' fielding report
                    FieldingReportPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 45 is the page text color of the fielding report group.
                Case 45
                    FieldingReportPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 46
                    ' fld report title
                    FieldingReportTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 47
                    ' fld report title text 
                    FieldingReportTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 48
                    ' fld report div/lg
                    FieldingReportLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 49
                    ' fldrpt div text
                    FieldingReportLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 50
                    ' fld report databack
                    FieldingReportDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 51
                    ' fld report datatext
                    FieldingReportDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 52
                    ' fld report databack alt
                    FieldingReportAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 53
                    ' fld report datatext alt
                    FieldingReportAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 54
                    ' fldrpt link color
                    FieldingReportLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))


                ' The batting leaders group begins at 55 = 5 × 11.
                Case 55
                    ' batting leaders report
                    BattingLeadersReportPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 56 is the page text color of the batting leaders group.
                Case 56
                    BattingLeadersReportPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 57
                    ' blrpt title
                    BattingLeadersReportTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 58
                    ' blrpt title text 
                    BattingLeadersReportTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 59
                    ' blrpt div/lg
                    BattingLeadersReportLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 60
                    ' blrpt div text
                    BattingLeadersReportLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 61
                    ' blrpt databack
                    BattingLeadersReportDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 62
                    ' blrpt datatext
                    BattingLeadersReportDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 63
                    ' blrpt databack alt
                    BattingLeadersReportAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 64
                    ' blrpt datatext alt
                    BattingLeadersReportAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 65
                    ' blrpt link color
                    BattingLeadersReportLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' The pitching leaders group begins at 66 = 6 × 11, and its link color falls at 66
                ' + 10 = 76.
                Case 66
                    ' pitching leaders report
                    PitchingLeadersReportPageBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                ' Slot 67 is the page text color of the pitching leaders group.
                Case 67
                    PitchingLeadersReportPageTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 68
                    ' plrpt title
                    PitchingLeadersReportTitleBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 69
                    ' plrpt title text 
                    PitchingLeadersReportTitleTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 70
                    ' plrpt div/lg
                    PitchingLeadersReportLgDivBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 71
                    ' plrpt div text
                    PitchingLeadersReportLgDivTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 72
                    ' plrpt databack
                    PitchingLeadersReportDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 73
                    ' plrpt datatext
                    PitchingLeadersReportDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                Case 74
                    ' plrpt databack alt
                    PitchingLeadersReportAltDataLineBackColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))
                Case 75
                    ' plrpt datatext alt
                    PitchingLeadersReportAltDataLineTextColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

                ' Slot 76 is the last one matched. The 78th line onward has CNum 77 or more, so it
                ' matches no case and changes nothing.
                Case 76
                    ' plrpt link color
                    PitchingLeadersReportLinkColor = Color.FromArgb(CInt(Trim(sSplit(1))), CInt(Trim(sSplit(2))), CInt(Trim(sSplit(3))))

            End Select
            ' Runs for every line, including unmatched ones, so a line's slot is its zero-based
            ' position in the file. A blank line among the first 77 still takes a slot, and
            ' because splitting it yields a single field, it throws at sSplit(1).
            CNum = CNum + 1
        Loop
        ' Releases the file number so FreeFile can hand it out again.
        FileClose(FileNo)

        ' Runs only after every line has been read and the file closed. If the file was empty, it
        ' sees whatever color values were already held.
        SetUpColors()

    End Sub

#End Region


End Class
