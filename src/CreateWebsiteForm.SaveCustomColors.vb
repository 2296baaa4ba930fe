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

        Dim intFile As Integer

        ' FreeFile returns a file number that is not currently open. That number must stay the
        ' same from FileOpen through every PrintLine to FileClose.
        intFile = FreeFile()

        ' Strips the executable's file name from its full path, leaving the folder with its
        ' trailing separator. For example, a 20-character path that ends in an 8-character file
        ' name keeps its first 12 characters.
        ' The file name is joined onto appDir by plain concatenation, so appDir must already end
        ' with a path separator. Otherwise the name runs into the last folder name.
        FileOpen(intFile, appDir + "HTML-Colors.dat", OpenMode.Output, OpenAccess.Write)
        ' Each line holds the key, then the red, green and blue bytes as plain decimal numbers
        ' from 0 to 255. For example, R=255, G=128, B=0 writes "StandingsPageBackColor,255,128,0".
        ' Only these three channels are written, so the alpha value and any named-colour identity
        ' are not kept.
        PrintLine(intFile, "StandingsPageBackColor," & CStr(StandingsPageBackColor.R) & "," & CStr(StandingsPageBackColor.G) & "," & CStr(StandingsPageBackColor.B))
        PrintLine(intFile, "StandingsPageTextColor," & CStr(StandingsPageTextColor.R) & "," & CStr(StandingsPageTextColor.G) & "," & CStr(StandingsPageTextColor.B))
        PrintLine(intFile, "StandingsTitleBackColor," & CStr(StandingsTitleBackColor.R) & "," & CStr(StandingsTitleBackColor.G) & "," & CStr(StandingsTitleBackColor.B))
        PrintLine(intFile, "StandingsTitleTextColor," & CStr(StandingsTitleTextColor.R) & "," & CStr(StandingsTitleTextColor.G) & "," & CStr(StandingsTitleTextColor.B))
        PrintLine(intFile, "StandingsLgDivBackColor," & CStr(StandingsLgDivBackColor.R) & "," & CStr(StandingsLgDivBackColor.G) & "," & CStr(StandingsLgDivBackColor.B))
        PrintLine(intFile, "StandingsLgDivTextColor," & CStr(StandingsLgDivTextColor.R) & "," & CStr(StandingsLgDivTextColor.G) & "," & CStr(StandingsLgDivTextColor.B))
        PrintLine(intFile, "StandingsDataLineBackColor," & CStr(StandingsDataLineBackColor.R) & "," & CStr(StandingsDataLineBackColor.G) & "," & CStr(StandingsDataLineBackColor.B))
        PrintLine(intFile, "StandingsDataLineTextColor," & CStr(StandingsDataLineTextColor.R) & "," & CStr(StandingsDataLineTextColor.G) & "," & CStr(StandingsDataLineTextColor.B))
        PrintLine(intFile, "StandingsAltDataLineBackColor," & CStr(StandingsAltDataLineBackColor.R) & "," & CStr(StandingsAltDataLineBackColor.G) & "," & CStr(StandingsAltDataLineBackColor.B))
        PrintLine(intFile, "StandingsAltDataLineTextColor," & CStr(StandingsAltDataLineTextColor.R) & "," & CStr(StandingsAltDataLineTextColor.G) & "," & CStr(StandingsAltDataLineTextColor.B))
        ' The link colour ends each page-type group. The eleven keys always follow the same order:
        ' page, title, league/division, data line and alternate data line, each as a back/text
        ' pair, then the link colour.
        PrintLine(intFile, "StandingsLinkColor," & CStr(StandingsLinkColor.R) & "," & CStr(StandingsLinkColor.G) & "," & CStr(StandingsLinkColor.B))

        ' Each following group repeats the same eleven keys with a different page prefix. A colour
        ' added to one page type has to be added to every group, or the file's layout stops being
        ' uniform.
        PrintLine(intFile, "GameReportPageBackColor," & CStr(GameReportPageBackColor.R) & "," & CStr(GameReportPageBackColor.G) & "," & CStr(GameReportPageBackColor.B))
        PrintLine(intFile, "GameReportPageTextColor," & CStr(GameReportPageTextColor.R) & "," & CStr(GameReportPageTextColor.G) & "," & CStr(GameReportPageTextColor.B))
        PrintLine(intFile, "GameReportTitleBackColor," & CStr(GameReportTitleBackColor.R) & "," & CStr(GameReportTitleBackColor.G) & "," & CStr(GameReportTitleBackColor.B))
        PrintLine(intFile, "GameReportTitleTextColor," & CStr(GameReportTitleTextColor.R) & "," & CStr(GameReportTitleTextColor.G) & "," & CStr(GameReportTitleTextColor.B))
        PrintLine(intFile, "GameReportLgDivBackColor," & CStr(GameReportLgDivBackColor.R) & "," & CStr(GameReportLgDivBackColor.G) & "," & CStr(GameReportLgDivBackColor.B))
        PrintLine(intFile, "GameReportLgDivTextColor," & CStr(GameReportLgDivTextColor.R) & "," & CStr(GameReportLgDivTextColor.G) & "," & CStr(GameReportLgDivTextColor.B))
        PrintLine(intFile, "GameReportDataLineBackColor," & CStr(GameReportDataLineBackColor.R) & "," & CStr(GameReportDataLineBackColor.G) & "," & CStr(GameReportDataLineBackColor.B))
        PrintLine(intFile, "GameReportDataLineTextColor," & CStr(GameReportDataLineTextColor.R) & "," & CStr(GameReportDataLineTextColor.G) & "," & CStr(GameReportDataLineTextColor.B))
        PrintLine(intFile, "GameReportAltDataLineBackColor," & CStr(GameReportAltDataLineBackColor.R) & "," & CStr(GameReportAltDataLineBackColor.G) & "," & CStr(GameReportAltDataLineBackColor.B))
        PrintLine(intFile, "GameReportAltDataLineTextColor," & CStr(GameReportAltDataLineTextColor.R) & "," & CStr(GameReportAltDataLineTextColor.G) & "," & CStr(GameReportAltDataLineTextColor.B))
        PrintLine(intFile, "GameReportLinkColor," & CStr(GameReportLinkColor.R) & "," & CStr(GameReportLinkColor.G) & "," & CStr(GameReportLinkColor.B))

        PrintLine(intFile, "BattingReportPageBackColor," & CStr(BattingReportPageBackColor.R) & "," & CStr(BattingReportPageBackColor.G) & "," & CStr(BattingReportPageBackColor.B))
        PrintLine(intFile, "BattingReportPageTextColor," & CStr(BattingReportPageTextColor.R) & "," & CStr(BattingReportPageTextColor.G) & "," & CStr(BattingReportPageTextColor.B))
        PrintLine(intFile, "BattingReportTitleBackColor," & CStr(BattingReportTitleBackColor.R) & "," & CStr(BattingReportTitleBackColor.G) & "," & CStr(BattingReportTitleBackColor.B))
        PrintLine(intFile, "BattingReportTitleTextColor," & CStr(BattingReportTitleTextColor.R) & "," & CStr(BattingReportTitleTextColor.G) & "," & CStr(BattingReportTitleTextColor.B))
        PrintLine(intFile, "BattingReportLgDivBackColor," & CStr(BattingReportLgDivBackColor.R) & "," & CStr(BattingReportLgDivBackColor.G) & "," & CStr(BattingReportLgDivBackColor.B))
        PrintLine(intFile, "BattingReportLgDivTextColor," & CStr(BattingReportLgDivTextColor.R) & "," & CStr(BattingReportLgDivTextColor.G) & "," & CStr(BattingReportLgDivTextColor.B))
        PrintLine(intFile, "BattingReportDataLineBackColor," & CStr(BattingReportDataLineBackColor.R) & "," & CStr(BattingReportDataLineBackColor.G) & "," & CStr(BattingReportDataLineBackColor.B))
        PrintLine(intFile, "BattingReportDataLineTextColor," & CStr(BattingReportDataLineTextColor.R) & "," & CStr(BattingReportDataLineTextColor.G) & "," & CStr(BattingReportDataLineTextColor.B))
        PrintLine(intFile, "BattingReportAltDataLineBackColor," & CStr(BattingReportAltDataLineBackColor.R) & "," & CStr(BattingReportAltDataLineBackColor.G) & "," & CStr(BattingReportAltDataLineBackColor.B))
        PrintLine(intFile, "BattingReportAltDataLineTextColor," & CStr(BattingReportAltDataLineTextColor.R) & "," & CStr(BattingReportAltDataLineTextColor.G) & "," & CStr(BattingReportAltDataLineTextColor.B))
        PrintLine(intFile, "BattingReportLinkColor," & CStr(BattingReportLinkColor.R) & "," & CStr(BattingReportLinkColor.G) & "," & CStr(BattingReportLinkColor.B))

        PrintLine(intFile, "PitchingReportPageBackColor," & CStr(PitchingReportPageBackColor.R) & "," & CStr(PitchingReportPageBackColor.G) & "," & CStr(PitchingReportPageBackColor.B))
        PrintLine(intFile, "PitchingReportPageTextColor," & CStr(PitchingReportPageTextColor.R) & "," & CStr(PitchingReportPageTextColor.G) & "," & CStr(PitchingReportPageTextColor.B))
        PrintLine(intFile, "PitchingReportTitleBackColor," & CStr(PitchingReportTitleBackColor.R) & "," & CStr(PitchingReportTitleBackColor.G) & "," & CStr(PitchingReportTitleBackColor.B))
        PrintLine(intFile, "PitchingReportTitleTextColor," & CStr(PitchingReportTitleTextColor.R) & "," & CStr(PitchingReportTitleTextColor.G) & "," & CStr(PitchingReportTitleTextColor.B))
        PrintLine(intFile, "PitchingReportLgDivBackColor," & CStr(PitchingReportLgDivBackColor.R) & "," & CStr(PitchingReportLgDivBackColor.G) & "," & CStr(PitchingReportLgDivBackColor.B))
        PrintLine(intFile, "PitchingReportLgDivTextColor," & CStr(PitchingReportLgDivTextColor.R) & "," & CStr(PitchingReportLgDivTextColor.G) & "," & CStr(PitchingReportLgDivTextColor.B))
        PrintLine(intFile, "PitchingReportDataLineBackColor," & CStr(PitchingReportDataLineBackColor.R) & "," & CStr(PitchingReportDataLineBackColor.G) & "," & CStr(PitchingReportDataLineBackColor.B))
        PrintLine(intFile, "PitchingReportDataLineTextColor," & CStr(PitchingReportDataLineTextColor.R) & "," & CStr(PitchingReportDataLineTextColor.G) & "," & CStr(PitchingReportDataLineTextColor.B))
        PrintLine(intFile, "PitchingReportAltDataLineBackColor," & CStr(PitchingReportAltDataLineBackColor.R) & "," & CStr(PitchingReportAltDataLineBackColor.G) & "," & CStr(PitchingReportAltDataLineBackColor.B))
        PrintLine(intFile, "PitchingReportAltDataLineTextColor," & CStr(PitchingReportAltDataLineTextColor.R) & "," & CStr(PitchingReportAltDataLineTextColor.G) & "," & CStr(PitchingReportAltDataLineTextColor.B))
        PrintLine(intFile, "PitchingReportLinkColor," & CStr(PitchingReportLinkColor.R) & "," & CStr(PitchingReportLinkColor.G) & "," & CStr(PitchingReportLinkColor.B))

        PrintLine(intFile, "FieldingReportPageBackColor," & CStr(FieldingReportPageBackColor.R) & "," & CStr(FieldingReportPageBackColor.G) & "," & CStr(FieldingReportPageBackColor.B))
        PrintLine(intFile, "FieldingReportPageTextColor," & CStr(FieldingReportPageTextColor.R) & "," & CStr(FieldingReportPageTextColor.G) & "," & CStr(FieldingReportPageTextColor.B))
        PrintLine(intFile, "FieldingReportTitleBackColor," & CStr(FieldingReportTitleBackColor.R) & "," & CStr(FieldingReportTitleBackColor.G) & "," & CStr(FieldingReportTitleBackColor.B))
        PrintLine(intFile, "FieldingReportTitleTextColor," & CStr(FieldingReportTitleTextColor.R) & "," & CStr(FieldingReportTitleTextColor.G) & "," & CStr(FieldingReportTitleTextColor.B))
        PrintLine(intFile, "FieldingReportLgDivBackColor," & CStr(FieldingReportLgDivBackColor.R) & "," & CStr(FieldingReportLgDivBackColor.G) & "," & CStr(FieldingReportLgDivBackColor.B))
        PrintLine(intFile, "FieldingReportLgDivTextColor," & CStr(FieldingReportLgDivTextColor.R) & "," & CStr(FieldingReportLgDivTextColor.G) & "," & CStr(FieldingReportLgDivTextColor.B))
        PrintLine(intFile, "FieldingReportDataLineBackColor," & CStr(FieldingReportDataLineBackColor.R) & "," & CStr(FieldingReportDataLineBackColor.G) & "," & CStr(FieldingReportDataLineBackColor.B))
        PrintLine(intFile, "FieldingReportDataLineTextColor," & CStr(FieldingReportDataLineTextColor.R) & "," & CStr(FieldingReportDataLineTextColor.G) & "," & CStr(FieldingReportDataLineTextColor.B))
        PrintLine(intFile, "FieldingReportAltDataLineBackColor," & CStr(FieldingReportAltDataLineBackColor.R) & "," & CStr(FieldingReportAltDataLineBackColor.G) & "," & CStr(FieldingReportAltDataLineBackColor.B))
        PrintLine(intFile, "FieldingReportAltDataLineTextColor," & CStr(FieldingReportAltDataLineTextColor.R) & "," & CStr(FieldingReportAltDataLineTextColor.G) & "," & CStr(FieldingReportAltDataLineTextColor.B))
        PrintLine(intFile, "FieldingReportLinkColor," & CStr(FieldingReportLinkColor.R) & "," & CStr(FieldingReportLinkColor.G) & "," & CStr(FieldingReportLinkColor.B))

        ' The leaders groups use "BattingLeadersReport" and "PitchingLeadersReport" as prefixes.
        ' These keys do not begin with "BattingReport" or "PitchingReport", so they cannot be
        ' confused with the batting and pitching groups by prefix.
        PrintLine(intFile, "BattingLeadersReportPageBackColor," & CStr(BattingLeadersReportPageBackColor.R) & "," & CStr(BattingLeadersReportPageBackColor.G) & "," & CStr(BattingLeadersReportPageBackColor.B))
        PrintLine(intFile, "BattingLeadersReportPageTextColor," & CStr(BattingLeadersReportPageTextColor.R) & "," & CStr(BattingLeadersReportPageTextColor.G) & "," & CStr(BattingLeadersReportPageTextColor.B))
        PrintLine(intFile, "BattingLeadersReportTitleBackColor," & CStr(BattingLeadersReportTitleBackColor.R) & "," & CStr(BattingLeadersReportTitleBackColor.G) & "," & CStr(BattingLeadersReportTitleBackColor.B))
        PrintLine(intFile, "BattingLeadersReportTitleTextColor," & CStr(BattingLeadersReportTitleTextColor.R) & "," & CStr(BattingLeadersReportTitleTextColor.G) & "," & CStr(BattingLeadersReportTitleTextColor.B))
        PrintLine(intFile, "BattingLeadersReportLgDivBackColor," & CStr(BattingLeadersReportLgDivBackColor.R) & "," & CStr(BattingLeadersReportLgDivBackColor.G) & "," & CStr(BattingLeadersReportLgDivBackColor.B))
        PrintLine(intFile, "BattingLeadersReportLgDivTextColor," & CStr(BattingLeadersReportLgDivTextColor.R) & "," & CStr(BattingLeadersReportLgDivTextColor.G) & "," & CStr(BattingLeadersReportLgDivTextColor.B))
        PrintLine(intFile, "BattingLeadersReportDataLineBackColor," & CStr(BattingLeadersReportDataLineBackColor.R) & "," & CStr(BattingLeadersReportDataLineBackColor.G) & "," & CStr(BattingLeadersReportDataLineBackColor.B))
        PrintLine(intFile, "BattingLeadersReportDataLineTextColor," & CStr(BattingLeadersReportDataLineTextColor.R) & "," & CStr(BattingLeadersReportDataLineTextColor.G) & "," & CStr(BattingLeadersReportDataLineTextColor.B))
        PrintLine(intFile, "BattingLeadersReportAltDataLineBackColor," & CStr(BattingLeadersReportAltDataLineBackColor.R) & "," & CStr(BattingLeadersReportAltDataLineBackColor.G) & "," & CStr(BattingLeadersReportAltDataLineBackColor.B))
        PrintLine(intFile, "BattingLeadersReportAltDataLineTextColor," & CStr(BattingLeadersReportAltDataLineTextColor.R) & "," & CStr(BattingLeadersReportAltDataLineTextColor.G) & "," & CStr(BattingLeadersReportAltDataLineTextColor.B))
        PrintLine(intFile, "BattingLeadersReportLinkColor," & CStr(BattingLeadersReportLinkColor.R) & "," & CStr(BattingLeadersReportLinkColor.G) & "," & CStr(BattingLeadersReportLinkColor.B))

        PrintLine(intFile, "PitchingLeadersReportPageBackColor," & CStr(PitchingLeadersReportPageBackColor.R) & "," & CStr(PitchingLeadersReportPageBackColor.G) & "," & CStr(PitchingLeadersReportPageBackColor.B))
        PrintLine(intFile, "PitchingLeadersReportPageTextColor," & CStr(PitchingLeadersReportPageTextColor.R) & "," & CStr(PitchingLeadersReportPageTextColor.G) & "," & CStr(PitchingLeadersReportPageTextColor.B))
        PrintLine(intFile, "PitchingLeadersReportTitleBackColor," & CStr(PitchingLeadersReportTitleBackColor.R) & "," & CStr(PitchingLeadersReportTitleBackColor.G) & "," & CStr(PitchingLeadersReportTitleBackColor.B))
        PrintLine(intFile, "PitchingLeadersReportTitleTextColor," & CStr(PitchingLeadersReportTitleTextColor.R) & "," & CStr(PitchingLeadersReportTitleTextColor.G) & "," & CStr(PitchingLeadersReportTitleTextColor.B))
        PrintLine(intFile, "PitchingLeadersReportLgDivBackColor," & CStr(PitchingLeadersReportLgDivBackColor.R) & "," & CStr(PitchingLeadersReportLgDivBackColor.G) & "," & CStr(PitchingLeadersReportLgDivBackColor.B))
        PrintLine(intFile, "PitchingLeadersReportLgDivTextColor," & CStr(PitchingLeadersReportLgDivTextColor.R) & "," & CStr(PitchingLeadersReportLgDivTextColor.G) & "," & CStr(PitchingLeadersReportLgDivTextColor.B))
        PrintLine(intFile, "PitchingLeadersReportDataLineBackColor," & CStr(PitchingLeadersReportDataLineBackColor.R) & "," & CStr(PitchingLeadersReportDataLineBackColor.G) & "," & CStr(PitchingLeadersReportDataLineBackColor.B))
        PrintLine(intFile, "PitchingLeadersReportDataLineTextColor," & CStr(PitchingLeadersReportDataLineTextColor.R) & "," & CStr(PitchingLeadersReportDataLineTextColor.G) & "," & CStr(PitchingLeadersReportDataLineTextColor.B))
        PrintLine(intFile, "PitchingLeadersReportAltDataLineBackColor," & CStr(PitchingLeadersReportAltDataLineBackColor.R) & "," & CStr(PitchingLeadersReportAltDataLineBackColor.G) & "," & CStr(PitchingLeadersReportAltDataLineBackColor.B))
        PrintLine(intFile, "PitchingLeadersReportAltDataLineTextColor," & CStr(PitchingLeadersReportAltDataLineTextColor.R) & "," & CStr(PitchingLeadersReportAltDataLineTextColor.G) & "," & CStr(PitchingLeadersReportAltDataLineTextColor.B))
        PrintLine(intFile, "PitchingLeadersReportLinkColor," & CStr(PitchingLeadersReportLinkColor.R) & "," & CStr(PitchingLeadersReportLinkColor.G) & "," & CStr(PitchingLeadersReportLinkColor.B))

        ' Closing the file flushes the buffered lines to disk and frees the file number for the
        ' next FreeFile call.
        FileClose(intFile)

    End Sub

#End Region

End Class
