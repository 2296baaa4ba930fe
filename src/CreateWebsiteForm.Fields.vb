' Holds the state CreateWebsiteForm keeps across its partial files: an initially empty data set, a
' public string and a flag, four private summary names, a small two-column string array, and seven
' matching groups of report colours. Each colour appears twice, once as a Default value and once
' as a working copy that begins equal to it. Because class-level Dim makes fields private, these
' are visible to every partial part of the class but not outside it. The constructor lets all
' field initializers run before the designer builds the controls, and Dispose releases the
' component container before handing off to the base form.
Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created together with the form and empty at that point; every partial file of
    ''' CreateWebsiteForm shares this one instance.
    ''' </summary>
    Dim ds As New DataSet()
    ''' <summary>
    ''' Public, so any code holding a reference to the form can assign it; it starts as a String
    ''' instance rather than Nothing, so calling string methods on it does not throw a null
    ''' reference.
    ''' </summary>
    Public ssnFile As String = ""
    ''' <summary>
    ''' Starts True, and only members of this class can change it.
    ''' </summary>
    Private useBox As Boolean = True
    ''' <summary>
    ''' These four names are ordinary private strings, not constants, so they can be reassigned at
    ''' run time and every member that reads them afterwards sees the new value.
    ''' </summary>
    Private stat As String = "Stat_Summary"
    Private bat As String = "Batting_Summary"
    Private pit As String = "Pitching_Summary"
    Private fld As String = "Fielding_Summary"
    ''' <summary>
    ''' Visual Basic array bounds are upper limits, so (0, 1) gives one row of two columns, two
    ''' elements in all, each Nothing until assigned; ReDim Preserve can resize only the last
    ''' dimension, so adding rows while keeping the data needs a new array.
    ''' </summary>
    Private teamGames(0, 1) As String

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The field initializers in this class, including ds and every Color, run right after
    ''' MyBase.New and before InitializeComponent, so controls built there can already read them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on the explicit Dispose path and False when called from the finalizer;
        ' managed components are released only in the first case, because during finalization they
        ' may already have been collected.
        If disposing Then
            ' components can be Nothing when the form owns no container components, so it is
            ' checked before Dispose is called on it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is True or False, so the base form always gets to free its own
        ' window handle and resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Color Initialization"

    ''' <summary>
    ''' Each report kind gets eleven colour roles: PageBack, PageText, TitleBack, TitleText,
    ''' LgDivBack, LgDivText, DataLineBack, DataLineText, AltDataLineBack, AltDataLineText and Link.
    ''' These are declared first as Default values and then as working copies, so seven kinds times
    ''' twenty-two fields gives 154 Color fields.
    ''' </summary>
    Dim DefaultStandingsPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultStandingsPageTextColor As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' Title and LgDiv backgrounds share 192 grey, darker than the 228 used for alternate data
    ''' lines, while their text stays black.
    ''' </summary>
    Dim DefaultStandingsTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultStandingsTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultStandingsLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultStandingsLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultStandingsDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultStandingsDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' At 228 on each channel, the alternate data line is 27 below the 255 white of the ordinary
    ''' data line, a light grey that still keeps black text readable.
    ''' </summary>
    Dim DefaultStandingsAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultStandingsAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    ''' <summary>
    ''' FromArgb with three arguments sets alpha to 255, so every colour in these groups is fully
    ''' opaque; the link is pure blue, red 0, green 0, blue 255.
    ''' </summary>
    Dim DefaultStandingsLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Each working copy starts equal to its default. Color is a structure, so assigning a default
    ''' to a working field copies the value, and a later change to one leaves the other untouched.
    ''' </summary>
    Dim StandingsPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim StandingsPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim StandingsTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim StandingsTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim StandingsLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim StandingsLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim StandingsDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim StandingsDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim StandingsAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim StandingsAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim StandingsLinkColor As Color = Color.FromArgb(0, 0, 255)

    ''' <summary>
    ''' The game report defaults repeat the standings values exactly: white page, black text, 192
    ''' grey title and LgDiv, 228 alternate lines and blue links.
    ''' </summary>
    Dim DefaultGameReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultGameReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultGameReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultGameReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultGameReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultGameReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultGameReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultGameReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultGameReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultGameReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultGameReportLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Working game report colours, separate fields from the standings set, so editing one kind
    ''' never changes another.
    ''' </summary>
    Dim GameReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim GameReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim GameReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim GameReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim GameReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim GameReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim GameReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim GameReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim GameReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim GameReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim GameReportLinkColor As Color = Color.FromArgb(0, 0, 255)

    ''' <summary>
    ''' The batting report defaults use the same eleven roles and values as the kinds above.
    ''' </summary>
    Dim DefaultBattingReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultBattingReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultBattingReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultBattingReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultBattingReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultBattingReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingReportLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Working batting report colours; nothing in this file assigns them after initialization, so
    ''' they equal their defaults until some other member of the class changes them.
    ''' </summary>
    Dim BattingReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim BattingReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim BattingReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim BattingReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim BattingReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim BattingReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingReportLinkColor As Color = Color.FromArgb(0, 0, 255)

    ''' <summary>
    ''' The pitching report defaults match the other kinds value for value.
    ''' </summary>
    Dim DefaultPitchingReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultPitchingReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultPitchingReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultPitchingReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultPitchingReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultPitchingReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingReportLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Working pitching report colours, paired by name with the Default fields just above.
    ''' </summary>
    Dim PitchingReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim PitchingReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim PitchingReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim PitchingReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim PitchingReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim PitchingReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingReportLinkColor As Color = Color.FromArgb(0, 0, 255)

    ''' <summary>
    ''' The fielding report defaults follow the same pattern: 255 white, 0 black, 192 and 228 greys,
    ''' and 0,0,255 blue.
    ''' </summary>
    Dim DefaultFieldingReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultFieldingReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultFieldingReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultFieldingReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultFieldingReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultFieldingReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultFieldingReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultFieldingReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultFieldingReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultFieldingReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultFieldingReportLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Working fielding report colours, independent of every other kind.
    ''' </summary>
    Dim FieldingReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim FieldingReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim FieldingReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim FieldingReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim FieldingReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim FieldingReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim FieldingReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim FieldingReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim FieldingReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim FieldingReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim FieldingReportLinkColor As Color = Color.FromArgb(0, 0, 255)

    ''' <summary>
    ''' Batting leaders form their own kind with separate fields, apart from the batting report, so
    ''' the two can differ even though both start identical.
    ''' </summary>
    Dim DefaultBattingLeadersReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultBattingLeadersReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingLeadersReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultBattingLeadersReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingLeadersReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultBattingLeadersReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingLeadersReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultBattingLeadersReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingLeadersReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultBattingLeadersReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultBattingLeadersReportLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Working batting leaders colours, starting equal to their defaults.
    ''' </summary>
    Dim BattingLeadersReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim BattingLeadersReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingLeadersReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim BattingLeadersReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingLeadersReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim BattingLeadersReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingLeadersReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim BattingLeadersReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingLeadersReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim BattingLeadersReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim BattingLeadersReportLinkColor As Color = Color.FromArgb(0, 0, 255)

    ''' <summary>
    ''' The pitching leaders defaults are the last of the seven groups and follow the same
    ''' eleven-role layout.
    ''' </summary>
    Dim DefaultPitchingLeadersReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultPitchingLeadersReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingLeadersReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultPitchingLeadersReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingLeadersReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim DefaultPitchingLeadersReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingLeadersReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim DefaultPitchingLeadersReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingLeadersReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim DefaultPitchingLeadersReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim DefaultPitchingLeadersReportLinkColor As Color = Color.FromArgb(0, 0, 255)
    ''' <summary>
    ''' Working pitching leaders colours; like every other working field here, each is set once by
    ''' its initializer and left unchanged by this file.
    ''' </summary>
    Dim PitchingLeadersReportPageBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim PitchingLeadersReportPageTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingLeadersReportTitleBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim PitchingLeadersReportTitleTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingLeadersReportLgDivBackColor As Color = Color.FromArgb(192, 192, 192)
    Dim PitchingLeadersReportLgDivTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingLeadersReportDataLineBackColor As Color = Color.FromArgb(255, 255, 255)
    Dim PitchingLeadersReportDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingLeadersReportAltDataLineBackColor As Color = Color.FromArgb(228, 228, 228)
    Dim PitchingLeadersReportAltDataLineTextColor As Color = Color.FromArgb(0, 0, 0)
    Dim PitchingLeadersReportLinkColor As Color = Color.FromArgb(0, 0, 255)

#End Region


#Region "Controls"

#End Region

End Class
