Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports ADODB
Imports System.IO
Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region "Community custom colors related routines"

    ''' <summary>
    ''' Writes every custom page colour to HTML-Colors.dat, one line per colour in the form
    ''' name,R,G,B. There are seven page types with eleven colours each, so the file always ends up
    ''' with 77 lines. OpenMode.Output creates the file or empties an existing one, so each save
    ''' fully replaces the earlier contents.
    ''' </summary>
    Private Sub SaveCustomColors()

        ' intFile is a legacy Visual Basic file number, not a stream object, so every later call
        ' in this routine names the file only through this Integer. It is taken, used and released
        ' within this one call, and no other routine shares it; the handle it stands for lives
        ' only between FileOpen and FileClose below.
        Dim intFile As Integer

        ' FreeFile returns a file number that is not currently open. That number must stay the
        ' same from FileOpen through every PrintLine to FileClose.
        intFile = FreeFile()

        ' The file name is joined onto appDir by plain concatenation, so appDir must already end
        ' with a path separator. Otherwise the name runs into the last folder name.
        FileOpen(intFile, appDir + "HTML-Colors.dat", OpenMode.Output, OpenAccess.Write)
        ' Each line holds the key, then the red, green and blue bytes as plain decimal numbers
        ' from 0 to 255. For example, R=255, G=128, B=0 writes "StandingsPageBackColor,255,128,0".
        ' Only these three channels are written, so the alpha value and any named-colour identity
        ' are not kept.
        PrintLine(intFile, "StandingsPageBackColor," & StandingsPageBackColor.R & "," & StandingsPageBackColor.G & "," & StandingsPageBackColor.B)
        ' Every line is built with the & operator, which turns each Byte channel into its decimal
        ' text. Swapping & for + is not a harmless change here: with Option Strict Off, + between
        ' a String and a number tries to convert the string to a number, so
        ' "StandingsPageTextColor," + 255 would raise an InvalidCastException instead of joining
        ' the text.
        PrintLine(intFile, "StandingsPageTextColor," & StandingsPageTextColor.R & "," & StandingsPageTextColor.G & "," & StandingsPageTextColor.B)
        PrintLine(intFile, "StandingsTitleBackColor," & StandingsTitleBackColor.R & "," & StandingsTitleBackColor.G & "," & StandingsTitleBackColor.B)
        ' Numbers are written without padding, so line lengths vary. R=0, G=0, B=0 gives
        ' "StandingsTitleTextColor,0,0,0", while 255,255,255 gives
        ' "StandingsTitleTextColor,255,255,255". Anything reading these lines has to split on
        ' commas rather than rely on fixed column positions.
        PrintLine(intFile, "StandingsTitleTextColor," & StandingsTitleTextColor.R & "," & StandingsTitleTextColor.G & "," & StandingsTitleTextColor.B)
        ' No key contains a comma, so splitting any line of this file on commas yields exactly
        ' four fields: the key, then R, G and B, in that order.
        PrintLine(intFile, "StandingsLgDivBackColor," & StandingsLgDivBackColor.R & "," & StandingsLgDivBackColor.G & "," & StandingsLgDivBackColor.B)
        PrintLine(intFile, "StandingsLgDivTextColor," & StandingsLgDivTextColor.R & "," & StandingsLgDivTextColor.G & "," & StandingsLgDivTextColor.B)
        ' Counting slots 1 to 11 within a group, the back colours sit in the odd slots 1 to 9 and
        ' the text colours in the even slots 2 to 10. Each text line directly follows the back
        ' line of the same region, as here, where DataLineBack is slot 7 and DataLineText is slot
        ' 8.
        PrintLine(intFile, "StandingsDataLineBackColor," & StandingsDataLineBackColor.R & "," & StandingsDataLineBackColor.G & "," & StandingsDataLineBackColor.B)
        PrintLine(intFile, "StandingsDataLineTextColor," & StandingsDataLineTextColor.R & "," & StandingsDataLineTextColor.G & "," & StandingsDataLineTextColor.B)
        ' Each key is written exactly once in the whole file. Because of this, a reader that keeps
        ' the first value it sees for a key gets the same result as one that keeps the last.
        PrintLine(intFile, "StandingsAltDataLineBackColor," & StandingsAltDataLineBackColor.R & "," & StandingsAltDataLineBackColor.G & "," & StandingsAltDataLineBackColor.B)
        ' The Standings keys have no "Report" after the page name, while the other six groups do,
        ' as in "GameReportPageBackColor". Code that builds a key from a page name plus "Report"
        ' would not match this group.
        PrintLine(intFile, "StandingsAltDataLineTextColor," & StandingsAltDataLineTextColor.R & "," & StandingsAltDataLineTextColor.G & "," & StandingsAltDataLineTextColor.B)
        ' The link colour ends each page-type group. The eleven keys always follow the same order:
        ' page, title, league/division, data line and alternate data line, each as a back/text
        ' pair, then the link colour.
        PrintLine(intFile, "StandingsLinkColor," & StandingsLinkColor.R & "," & StandingsLinkColor.G & "," & StandingsLinkColor.B)

        ' Each following group repeats the same eleven keys with a different page prefix. A colour
        ' added to one page type has to be added to every group, or the file's layout stops being
        ' uniform.
        PrintLine(intFile, "GameReportPageBackColor," & GameReportPageBackColor.R & "," & GameReportPageBackColor.G & "," & GameReportPageBackColor.B)
        PrintLine(intFile, "GameReportPageTextColor," & GameReportPageTextColor.R & "," & GameReportPageTextColor.G & "," & GameReportPageTextColor.B)
        PrintLine(intFile, "GameReportTitleBackColor," & GameReportTitleBackColor.R & "," & GameReportTitleBackColor.G & "," & GameReportTitleBackColor.B)
        PrintLine(intFile, "GameReportTitleTextColor," & GameReportTitleTextColor.R & "," & GameReportTitleTextColor.G & "," & GameReportTitleTextColor.B)
        PrintLine(intFile, "GameReportLgDivBackColor," & GameReportLgDivBackColor.R & "," & GameReportLgDivBackColor.G & "," & GameReportLgDivBackColor.B)
        PrintLine(intFile, "GameReportLgDivTextColor," & GameReportLgDivTextColor.R & "," & GameReportLgDivTextColor.G & "," & GameReportLgDivTextColor.B)
        PrintLine(intFile, "GameReportDataLineBackColor," & GameReportDataLineBackColor.R & "," & GameReportDataLineBackColor.G & "," & GameReportDataLineBackColor.B)
        PrintLine(intFile, "GameReportDataLineTextColor," & GameReportDataLineTextColor.R & "," & GameReportDataLineTextColor.G & "," & GameReportDataLineTextColor.B)
        PrintLine(intFile, "GameReportAltDataLineBackColor," & GameReportAltDataLineBackColor.R & "," & GameReportAltDataLineBackColor.G & "," & GameReportAltDataLineBackColor.B)
        PrintLine(intFile, "GameReportAltDataLineTextColor," & GameReportAltDataLineTextColor.R & "," & GameReportAltDataLineTextColor.G & "," & GameReportAltDataLineTextColor.B)
        PrintLine(intFile, "GameReportLinkColor," & GameReportLinkColor.R & "," & GameReportLinkColor.G & "," & GameReportLinkColor.B)

        PrintLine(intFile, "BattingReportPageBackColor," & BattingReportPageBackColor.R & "," & BattingReportPageBackColor.G & "," & BattingReportPageBackColor.B)
        PrintLine(intFile, "BattingReportPageTextColor," & BattingReportPageTextColor.R & "," & BattingReportPageTextColor.G & "," & BattingReportPageTextColor.B)
        PrintLine(intFile, "BattingReportTitleBackColor," & BattingReportTitleBackColor.R & "," & BattingReportTitleBackColor.G & "," & BattingReportTitleBackColor.B)
        PrintLine(intFile, "BattingReportTitleTextColor," & BattingReportTitleTextColor.R & "," & BattingReportTitleTextColor.G & "," & BattingReportTitleTextColor.B)
        PrintLine(intFile, "BattingReportLgDivBackColor," & BattingReportLgDivBackColor.R & "," & BattingReportLgDivBackColor.G & "," & BattingReportLgDivBackColor.B)
        PrintLine(intFile, "BattingReportLgDivTextColor," & BattingReportLgDivTextColor.R & "," & BattingReportLgDivTextColor.G & "," & BattingReportLgDivTextColor.B)
        ' Each value is read from the form's field at the moment its line is written. The file
        ' therefore captures whatever these fields hold when this routine runs. A colour chosen
        ' elsewhere on the form has to be stored in its field before this call, or the earlier
        ' value is saved in its place.
        PrintLine(intFile, "BattingReportDataLineBackColor," & BattingReportDataLineBackColor.R & "," & BattingReportDataLineBackColor.G & "," & BattingReportDataLineBackColor.B)
        PrintLine(intFile, "BattingReportDataLineTextColor," & BattingReportDataLineTextColor.R & "," & BattingReportDataLineTextColor.G & "," & BattingReportDataLineTextColor.B)
        PrintLine(intFile, "BattingReportAltDataLineBackColor," & BattingReportAltDataLineBackColor.R & "," & BattingReportAltDataLineBackColor.G & "," & BattingReportAltDataLineBackColor.B)
        PrintLine(intFile, "BattingReportAltDataLineTextColor," & BattingReportAltDataLineTextColor.R & "," & BattingReportAltDataLineTextColor.G & "," & BattingReportAltDataLineTextColor.B)
        PrintLine(intFile, "BattingReportLinkColor," & BattingReportLinkColor.R & "," & BattingReportLinkColor.G & "," & BattingReportLinkColor.B)

        PrintLine(intFile, "PitchingReportPageBackColor," & PitchingReportPageBackColor.R & "," & PitchingReportPageBackColor.G & "," & PitchingReportPageBackColor.B)
        PrintLine(intFile, "PitchingReportPageTextColor," & PitchingReportPageTextColor.R & "," & PitchingReportPageTextColor.G & "," & PitchingReportPageTextColor.B)
        PrintLine(intFile, "PitchingReportTitleBackColor," & PitchingReportTitleBackColor.R & "," & PitchingReportTitleBackColor.G & "," & PitchingReportTitleBackColor.B)
        PrintLine(intFile, "PitchingReportTitleTextColor," & PitchingReportTitleTextColor.R & "," & PitchingReportTitleTextColor.G & "," & PitchingReportTitleTextColor.B)
        PrintLine(intFile, "PitchingReportLgDivBackColor," & PitchingReportLgDivBackColor.R & "," & PitchingReportLgDivBackColor.G & "," & PitchingReportLgDivBackColor.B)
        PrintLine(intFile, "PitchingReportLgDivTextColor," & PitchingReportLgDivTextColor.R & "," & PitchingReportLgDivTextColor.G & "," & PitchingReportLgDivTextColor.B)
        ' Reordering any two PrintLine calls, even inside one group, moves those colours to
        ' different line numbers. A change like that matters to any reader that relies on position
        ' rather than on the key text.
        PrintLine(intFile, "PitchingReportDataLineBackColor," & PitchingReportDataLineBackColor.R & "," & PitchingReportDataLineBackColor.G & "," & PitchingReportDataLineBackColor.B)
        PrintLine(intFile, "PitchingReportDataLineTextColor," & PitchingReportDataLineTextColor.R & "," & PitchingReportDataLineTextColor.G & "," & PitchingReportDataLineTextColor.B)
        PrintLine(intFile, "PitchingReportAltDataLineBackColor," & PitchingReportAltDataLineBackColor.R & "," & PitchingReportAltDataLineBackColor.G & "," & PitchingReportAltDataLineBackColor.B)
        PrintLine(intFile, "PitchingReportAltDataLineTextColor," & PitchingReportAltDataLineTextColor.R & "," & PitchingReportAltDataLineTextColor.G & "," & PitchingReportAltDataLineTextColor.B)
        PrintLine(intFile, "PitchingReportLinkColor," & PitchingReportLinkColor.R & "," & PitchingReportLinkColor.G & "," & PitchingReportLinkColor.B)

        PrintLine(intFile, "FieldingReportPageBackColor," & FieldingReportPageBackColor.R & "," & FieldingReportPageBackColor.G & "," & FieldingReportPageBackColor.B)
        PrintLine(intFile, "FieldingReportPageTextColor," & FieldingReportPageTextColor.R & "," & FieldingReportPageTextColor.G & "," & FieldingReportPageTextColor.B)
        PrintLine(intFile, "FieldingReportTitleBackColor," & FieldingReportTitleBackColor.R & "," & FieldingReportTitleBackColor.G & "," & FieldingReportTitleBackColor.B)
        PrintLine(intFile, "FieldingReportTitleTextColor," & FieldingReportTitleTextColor.R & "," & FieldingReportTitleTextColor.G & "," & FieldingReportTitleTextColor.B)
        PrintLine(intFile, "FieldingReportLgDivBackColor," & FieldingReportLgDivBackColor.R & "," & FieldingReportLgDivBackColor.G & "," & FieldingReportLgDivBackColor.B)
        PrintLine(intFile, "FieldingReportLgDivTextColor," & FieldingReportLgDivTextColor.R & "," & FieldingReportLgDivTextColor.G & "," & FieldingReportLgDivTextColor.B)
        PrintLine(intFile, "FieldingReportDataLineBackColor," & FieldingReportDataLineBackColor.R & "," & FieldingReportDataLineBackColor.G & "," & FieldingReportDataLineBackColor.B)
        PrintLine(intFile, "FieldingReportDataLineTextColor," & FieldingReportDataLineTextColor.R & "," & FieldingReportDataLineTextColor.G & "," & FieldingReportDataLineTextColor.B)
        PrintLine(intFile, "FieldingReportAltDataLineBackColor," & FieldingReportAltDataLineBackColor.R & "," & FieldingReportAltDataLineBackColor.G & "," & FieldingReportAltDataLineBackColor.B)
        PrintLine(intFile, "FieldingReportAltDataLineTextColor," & FieldingReportAltDataLineTextColor.R & "," & FieldingReportAltDataLineTextColor.G & "," & FieldingReportAltDataLineTextColor.B)
        PrintLine(intFile, "FieldingReportLinkColor," & FieldingReportLinkColor.R & "," & FieldingReportLinkColor.G & "," & FieldingReportLinkColor.B)

        ' The leaders groups use "BattingLeadersReport" and "PitchingLeadersReport" as prefixes.
        ' These keys do not begin with "BattingReport" or "PitchingReport", so they cannot be
        ' confused with the batting and pitching groups by prefix.
        PrintLine(intFile, "BattingLeadersReportPageBackColor," & BattingLeadersReportPageBackColor.R & "," & BattingLeadersReportPageBackColor.G & "," & BattingLeadersReportPageBackColor.B)
        PrintLine(intFile, "BattingLeadersReportPageTextColor," & BattingLeadersReportPageTextColor.R & "," & BattingLeadersReportPageTextColor.G & "," & BattingLeadersReportPageTextColor.B)
        PrintLine(intFile, "BattingLeadersReportTitleBackColor," & BattingLeadersReportTitleBackColor.R & "," & BattingLeadersReportTitleBackColor.G & "," & BattingLeadersReportTitleBackColor.B)
        PrintLine(intFile, "BattingLeadersReportTitleTextColor," & BattingLeadersReportTitleTextColor.R & "," & BattingLeadersReportTitleTextColor.G & "," & BattingLeadersReportTitleTextColor.B)
        PrintLine(intFile, "BattingLeadersReportLgDivBackColor," & BattingLeadersReportLgDivBackColor.R & "," & BattingLeadersReportLgDivBackColor.G & "," & BattingLeadersReportLgDivBackColor.B)
        PrintLine(intFile, "BattingLeadersReportLgDivTextColor," & BattingLeadersReportLgDivTextColor.R & "," & BattingLeadersReportLgDivTextColor.G & "," & BattingLeadersReportLgDivTextColor.B)
        PrintLine(intFile, "BattingLeadersReportDataLineBackColor," & BattingLeadersReportDataLineBackColor.R & "," & BattingLeadersReportDataLineBackColor.G & "," & BattingLeadersReportDataLineBackColor.B)
        PrintLine(intFile, "BattingLeadersReportDataLineTextColor," & BattingLeadersReportDataLineTextColor.R & "," & BattingLeadersReportDataLineTextColor.G & "," & BattingLeadersReportDataLineTextColor.B)
        PrintLine(intFile, "BattingLeadersReportAltDataLineBackColor," & BattingLeadersReportAltDataLineBackColor.R & "," & BattingLeadersReportAltDataLineBackColor.G & "," & BattingLeadersReportAltDataLineBackColor.B)
        PrintLine(intFile, "BattingLeadersReportAltDataLineTextColor," & BattingLeadersReportAltDataLineTextColor.R & "," & BattingLeadersReportAltDataLineTextColor.G & "," & BattingLeadersReportAltDataLineTextColor.B)
        PrintLine(intFile, "BattingLeadersReportLinkColor," & BattingLeadersReportLinkColor.R & "," & BattingLeadersReportLinkColor.G & "," & BattingLeadersReportLinkColor.B)

        PrintLine(intFile, "PitchingLeadersReportPageBackColor," & PitchingLeadersReportPageBackColor.R & "," & PitchingLeadersReportPageBackColor.G & "," & PitchingLeadersReportPageBackColor.B)
        PrintLine(intFile, "PitchingLeadersReportPageTextColor," & PitchingLeadersReportPageTextColor.R & "," & PitchingLeadersReportPageTextColor.G & "," & PitchingLeadersReportPageTextColor.B)
        PrintLine(intFile, "PitchingLeadersReportTitleBackColor," & PitchingLeadersReportTitleBackColor.R & "," & PitchingLeadersReportTitleBackColor.G & "," & PitchingLeadersReportTitleBackColor.B)
        PrintLine(intFile, "PitchingLeadersReportTitleTextColor," & PitchingLeadersReportTitleTextColor.R & "," & PitchingLeadersReportTitleTextColor.G & "," & PitchingLeadersReportTitleTextColor.B)
        PrintLine(intFile, "PitchingLeadersReportLgDivBackColor," & PitchingLeadersReportLgDivBackColor.R & "," & PitchingLeadersReportLgDivBackColor.G & "," & PitchingLeadersReportLgDivBackColor.B)
        PrintLine(intFile, "PitchingLeadersReportLgDivTextColor," & PitchingLeadersReportLgDivTextColor.R & "," & PitchingLeadersReportLgDivTextColor.G & "," & PitchingLeadersReportLgDivTextColor.B)
        PrintLine(intFile, "PitchingLeadersReportDataLineBackColor," & PitchingLeadersReportDataLineBackColor.R & "," & PitchingLeadersReportDataLineBackColor.G & "," & PitchingLeadersReportDataLineBackColor.B)
        PrintLine(intFile, "PitchingLeadersReportDataLineTextColor," & PitchingLeadersReportDataLineTextColor.R & "," & PitchingLeadersReportDataLineTextColor.G & "," & PitchingLeadersReportDataLineTextColor.B)
        PrintLine(intFile, "PitchingLeadersReportAltDataLineBackColor," & PitchingLeadersReportAltDataLineBackColor.R & "," & PitchingLeadersReportAltDataLineBackColor.G & "," & PitchingLeadersReportAltDataLineBackColor.B)
        PrintLine(intFile, "PitchingLeadersReportAltDataLineTextColor," & PitchingLeadersReportAltDataLineTextColor.R & "," & PitchingLeadersReportAltDataLineTextColor.G & "," & PitchingLeadersReportAltDataLineTextColor.B)
        ' This is the final line, 6 × 11 + 11 = 77, which agrees with the total of 77. PrintLine
        ' adds a line terminator after its text, this last line included, so the file ends with a
        ' newline rather than stopping mid-line.
        PrintLine(intFile, "PitchingLeadersReportLinkColor," & PitchingLeadersReportLinkColor.R & "," & PitchingLeadersReportLinkColor.G & "," & PitchingLeadersReportLinkColor.B)

        ' Closing the file flushes the buffered lines to disk and frees the file number for the
        ' next FreeFile call.
        FileClose(intFile)

    End Sub

#End Region

End Class
