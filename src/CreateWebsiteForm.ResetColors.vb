' Restores default color schemes for seven generated report pages and repaints the color-picking
' screen to match. The seven report kinds are standings, game report, batting, pitching, fielding,
' batting leaders and pitching leaders. Each owns eleven current colors held in form fields, and
' each field has a Default-prefixed partner with the same name. A reset button handler copies one
' kind's eleven defaults over its current values, then calls SetUpColors. SetUpColors reads every
' current color of every kind and pushes it into the swatch panels and the sample preview
' controls. The handlers write the current fields and SetUpColors only reads them, so any code
' that changes a color must call SetUpColors afterward or the screen will show stale values.
Imports System
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region " Form Changes "

    ''' <summary>
    ''' Click handler for the standings reset button; the Handles clause wires it up, and Visual
    ''' Basic's relaxed delegate binding lets it omit the usual sender and event-args parameters. It
    ''' overwrites only the standings colors, so the other six report kinds keep whatever the user
    ''' last chose.
    ''' </summary>
    Private Sub ResetDefaultStandingsColors() Handles ResetStandingsColorsButton.Click

        ' All eleven standings colors are copied before any repaint, so SetUpColors sees a
        ' complete default scheme rather than a mix of old and new values. System.Drawing.Color is
        ' a structure, so each assignment copies the value, and a later edit to a current color
        ' cannot alter its default.
        StandingsPageBackColor = DefaultStandingsPageBackColor
        StandingsPageTextColor = DefaultStandingsPageTextColor
        StandingsTitleBackColor = DefaultStandingsTitleBackColor
        StandingsTitleTextColor = DefaultStandingsTitleTextColor
        StandingsLgDivBackColor = DefaultStandingsLgDivBackColor
        StandingsLgDivTextColor = DefaultStandingsLgDivTextColor
        StandingsDataLineBackColor = DefaultStandingsDataLineBackColor
        StandingsDataLineTextColor = DefaultStandingsDataLineTextColor
        StandingsAltDataLineBackColor = DefaultStandingsAltDataLineBackColor
        StandingsAltDataLineTextColor = DefaultStandingsAltDataLineTextColor
        StandingsLinkColor = DefaultStandingsLinkColor

        ' Setting the fields alone changes nothing on screen; this call pushes them into the
        ' swatches and preview. Without it the user would keep seeing the previous standings
        ' colors until something else triggered a repaint.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Same pattern as the standings reset, applied to the game report colors: eleven defaults
    ''' copied into the GameReport fields, then one repaint of the whole screen.
    ''' </summary>
    Private Sub ResetDefaultGameReportColors() Handles ResetGameReportButton.Click

        GameReportPageBackColor = DefaultGameReportPageBackColor
        GameReportPageTextColor = DefaultGameReportPageTextColor
        GameReportTitleBackColor = DefaultGameReportTitleBackColor
        GameReportTitleTextColor = DefaultGameReportTitleTextColor
        GameReportLgDivBackColor = DefaultGameReportLgDivBackColor
        GameReportLgDivTextColor = DefaultGameReportLgDivTextColor
        GameReportDataLineBackColor = DefaultGameReportDataLineBackColor
        GameReportDataLineTextColor = DefaultGameReportDataLineTextColor
        GameReportAltDataLineBackColor = DefaultGameReportAltDataLineBackColor
        GameReportAltDataLineTextColor = DefaultGameReportAltDataLineTextColor
        GameReportLinkColor = DefaultGameReportLinkColor

        ' SetUpColors redraws every report kind, but the other six are redrawn from their
        ' unchanged current values, so only the game report swatches and preview visibly change.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Batting report reset; it touches exactly the eleven BattingReport fields. The
    ''' BattingLeadersReport fields are separate variables and are not affected here.
    ''' </summary>
    Private Sub ResetDefaultBattingReportColors() Handles ResetBattingReportButton.Click

        BattingReportPageBackColor = DefaultBattingReportPageBackColor
        BattingReportPageTextColor = DefaultBattingReportPageTextColor
        BattingReportTitleBackColor = DefaultBattingReportTitleBackColor
        BattingReportTitleTextColor = DefaultBattingReportTitleTextColor
        BattingReportLgDivBackColor = DefaultBattingReportLgDivBackColor
        BattingReportLgDivTextColor = DefaultBattingReportLgDivTextColor
        BattingReportDataLineBackColor = DefaultBattingReportDataLineBackColor
        BattingReportDataLineTextColor = DefaultBattingReportDataLineTextColor
        BattingReportAltDataLineBackColor = DefaultBattingReportAltDataLineBackColor
        BattingReportAltDataLineTextColor = DefaultBattingReportAltDataLineTextColor
        BattingReportLinkColor = DefaultBattingReportLinkColor

        ' The repaint must come after the assignments because SetUpColors reads the fields at the
        ' moment it runs; called earlier it would show the old batting colors.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Pitching report reset, matching the batting handler field for field: page, title, LgDiv,
    ''' data line and alt data line each get a back and a text color, plus one link color, eleven in
    ''' all.
    ''' </summary>
    Private Sub ResetDefaultPitchingReportColors() Handles ResetPitchingReportButton.Click

        PitchingReportPageBackColor = DefaultPitchingReportPageBackColor
        PitchingReportPageTextColor = DefaultPitchingReportPageTextColor
        PitchingReportTitleBackColor = DefaultPitchingReportTitleBackColor
        PitchingReportTitleTextColor = DefaultPitchingReportTitleTextColor
        PitchingReportLgDivBackColor = DefaultPitchingReportLgDivBackColor
        PitchingReportLgDivTextColor = DefaultPitchingReportLgDivTextColor
        PitchingReportDataLineBackColor = DefaultPitchingReportDataLineBackColor
        PitchingReportDataLineTextColor = DefaultPitchingReportDataLineTextColor
        PitchingReportAltDataLineBackColor = DefaultPitchingReportAltDataLineBackColor
        PitchingReportAltDataLineTextColor = DefaultPitchingReportAltDataLineTextColor
        PitchingReportLinkColor = DefaultPitchingReportLinkColor

        ' Repaint after the pitching defaults are stored so the swatch panels and the pitching
        ' preview reflect them at once.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Fielding report reset; like every handler in this file it restores a whole scheme at once,
    ''' so there is no way to reset a single fielding color from here.
    ''' </summary>
    Private Sub ResetDefaultFieldingReportColors() Handles ResetFieldingReportButton.Click

        FieldingReportPageBackColor = DefaultFieldingReportPageBackColor
        FieldingReportPageTextColor = DefaultFieldingReportPageTextColor
        FieldingReportTitleBackColor = DefaultFieldingReportTitleBackColor
        FieldingReportTitleTextColor = DefaultFieldingReportTitleTextColor
        FieldingReportLgDivBackColor = DefaultFieldingReportLgDivBackColor
        FieldingReportLgDivTextColor = DefaultFieldingReportLgDivTextColor
        FieldingReportDataLineBackColor = DefaultFieldingReportDataLineBackColor
        FieldingReportDataLineTextColor = DefaultFieldingReportDataLineTextColor
        FieldingReportAltDataLineBackColor = DefaultFieldingReportAltDataLineBackColor
        FieldingReportAltDataLineTextColor = DefaultFieldingReportAltDataLineTextColor
        FieldingReportLinkColor = DefaultFieldingReportLinkColor

        ' Repaints the full screen, which refreshes the fielding area with its defaults and
        ' redraws the other kinds unchanged.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Batting leaders reset. Despite the shared prefix, these are distinct from the BattingReport
    ''' fields, and resetting one of the two never changes the other.
    ''' </summary>
    Private Sub ResetDefaultBattingLeadersReportColors() Handles ResetBattingLeadersReportButton.Click

        BattingLeadersReportPageBackColor = DefaultBattingLeadersReportPageBackColor
        BattingLeadersReportPageTextColor = DefaultBattingLeadersReportPageTextColor
        BattingLeadersReportTitleBackColor = DefaultBattingLeadersReportTitleBackColor
        BattingLeadersReportTitleTextColor = DefaultBattingLeadersReportTitleTextColor
        BattingLeadersReportLgDivBackColor = DefaultBattingLeadersReportLgDivBackColor
        BattingLeadersReportLgDivTextColor = DefaultBattingLeadersReportLgDivTextColor
        BattingLeadersReportDataLineBackColor = DefaultBattingLeadersReportDataLineBackColor
        BattingLeadersReportDataLineTextColor = DefaultBattingLeadersReportDataLineTextColor
        BattingLeadersReportAltDataLineBackColor = DefaultBattingLeadersReportAltDataLineBackColor
        BattingLeadersReportAltDataLineTextColor = DefaultBattingLeadersReportAltDataLineTextColor
        BattingLeadersReportLinkColor = DefaultBattingLeadersReportLinkColor

        ' Repaint after the batting leaders defaults are stored; same ordering rule as the other
        ' handlers.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Pitching leaders reset, the last of the seven handlers; it restores the eleven
    ''' PitchingLeadersReport fields and nothing else.
    ''' </summary>
    Private Sub ResetDefaultPitchingLeadersReportColors() Handles ResetPitchingLeadersReportButton.Click

        PitchingLeadersReportPageBackColor = DefaultPitchingLeadersReportPageBackColor
        PitchingLeadersReportPageTextColor = DefaultPitchingLeadersReportPageTextColor
        PitchingLeadersReportTitleBackColor = DefaultPitchingLeadersReportTitleBackColor
        PitchingLeadersReportTitleTextColor = DefaultPitchingLeadersReportTitleTextColor
        PitchingLeadersReportLgDivBackColor = DefaultPitchingLeadersReportLgDivBackColor
        PitchingLeadersReportLgDivTextColor = DefaultPitchingLeadersReportLgDivTextColor
        PitchingLeadersReportDataLineBackColor = DefaultPitchingLeadersReportDataLineBackColor
        PitchingLeadersReportDataLineTextColor = DefaultPitchingLeadersReportDataLineTextColor
        PitchingLeadersReportAltDataLineBackColor = DefaultPitchingLeadersReportAltDataLineBackColor
        PitchingLeadersReportAltDataLineTextColor = DefaultPitchingLeadersReportAltDataLineTextColor
        PitchingLeadersReportLinkColor = DefaultPitchingLeadersReportLinkColor

        ' Final repaint for the pitching leaders reset; the pitching leaders area is the only one
        ' whose displayed colors change.
        SetUpColors()

    End Sub

    ''' <summary>
    ''' Rebuilds the color screen from the current fields; it takes no arguments, returns nothing
    ''' and changes no color field. For each report kind it makes two passes. First it paints eleven
    ''' swatch panels, one per stored color. Then it fills a sample preview whose labels combine a
    ''' background and a foreground color the way the generated page would. It writes the same
    ''' controls from the same fields each time, so calling it again with unchanged fields produces
    ''' the same screen. That makes it usable after a single color edit as well as after a full
    ''' reset.
    ''' </summary>
    Private Sub SetUpColors()

        ' Set up the color screen
        StandingsPageColorPanel.BackColor = StandingsPageBackColor
        ' Text-color swatches are set through BackColor, not ForeColor, so the chosen text color
        ' shows as a solid block. That way it is visible without any text on the panel.
        StandingsPageTextColorPanel.BackColor = StandingsPageTextColor
        StandingsTitleBackColorPanel.BackColor = StandingsTitleBackColor
        StandingsTitleTextColorPanel.BackColor = StandingsTitleTextColor
        StandingsLgDivBackColorPanel.BackColor = StandingsLgDivBackColor
        StandingsLgDivTextColorPanel.BackColor = StandingsLgDivTextColor
        StandingsDataLineBackColorPanel.BackColor = StandingsDataLineBackColor
        StandingsDataLineTextColorPanel.BackColor = StandingsDataLineTextColor
        StandingsAltDataLineBackColorPanel.BackColor = StandingsAltDataLineBackColor
        StandingsAltDataLineTextColorPanel.BackColor = StandingsAltDataLineTextColor
        StandingsLinkColorPanel.BackColor = StandingsLinkColor

        ' The standings preview starts here. The example panel takes the page background so the
        ' sample labels appear to sit on the page itself.
        StandingsPageExamplePanel.BackColor = StandingsPageBackColor
        ' The page-text label gets the page background too; otherwise its own back color would
        ' show as a box around the sample text.
        StandingsPageTextLabel.BackColor = StandingsPageBackColor
        StandingsPageTextLabel.ForeColor = StandingsPageTextColor
        ' Each row sample pairs a back color with its matching text color. For example, the title
        ' label draws StandingsTitleTextColor on StandingsTitleBackColor, and the LgDiv and data
        ' line labels follow the same rule.
        StandingsTitleLineLabel.BackColor = StandingsTitleBackColor
        StandingsTitleLineLabel.ForeColor = StandingsTitleTextColor
        StandingsLgDivLabel.BackColor = StandingsLgDivBackColor
        StandingsLgDivLabel.ForeColor = StandingsLgDivTextColor
        StandingsDataLineLabel.BackColor = StandingsDataLineBackColor
        StandingsDataLineLabel.ForeColor = StandingsDataLineTextColor
        StandingsAltDataLineLabel.BackColor = StandingsAltDataLineBackColor
        StandingsAltDataLineLabel.ForeColor = StandingsAltDataLineTextColor
        ' The second data and alt pair reuses the same two schemes. The preview therefore shows
        ' rows alternating data, alt, data, alt, as a striped table would, so the user can judge
        ' the contrast between neighbouring rows.
        StandingsDataLineLabel2.BackColor = StandingsDataLineBackColor
        StandingsDataLineLabel2.ForeColor = StandingsDataLineTextColor
        StandingsAltDataLineLabel2.BackColor = StandingsAltDataLineBackColor
        StandingsAltDataLineLabel2.ForeColor = StandingsAltDataLineTextColor
        ' The link color is previewed on three backgrounds: page, data line and alt data line. All
        ' three labels share StandingsLinkColor as foreground, so one link choice can be checked
        ' for readability against each place a link may appear.
        StandingsLinkRegColorLabel.BackColor = StandingsPageBackColor
        StandingsLinkRegColorLabel.ForeColor = StandingsLinkColor
        StandingsLinkDataColorLabel.BackColor = StandingsDataLineBackColor
        StandingsLinkDataColorLabel.ForeColor = StandingsLinkColor
        StandingsLinkAltDataColorLabel.BackColor = StandingsAltDataLineBackColor
        StandingsLinkAltDataColorLabel.ForeColor = StandingsLinkColor

        ' The game report swatches start here; this block and the six that follow repeat the
        ' standings layout exactly, with eleven swatches followed by the preview.
        GameReportPageColorPanel.BackColor = GameReportPageBackColor
        GameReportPageTextColorPanel.BackColor = GameReportPageTextColor
        GameReportTitleBackColorPanel.BackColor = GameReportTitleBackColor
        GameReportTitleTextColorPanel.BackColor = GameReportTitleTextColor
        GameReportLgDivBackColorPanel.BackColor = GameReportLgDivBackColor
        GameReportLgDivTextColorPanel.BackColor = GameReportLgDivTextColor
        GameReportDataLineBackColorPanel.BackColor = GameReportDataLineBackColor
        GameReportDataLineTextColorPanel.BackColor = GameReportDataLineTextColor
        GameReportAltDataLineBackColorPanel.BackColor = GameReportAltDataLineBackColor
        GameReportAltDataLineTextColorPanel.BackColor = GameReportAltDataLineTextColor
        GameReportLinkColorPanel.BackColor = GameReportLinkColor

        ' Game report preview; the example panel and page-text label share the page back color for
        ' the same reason as in the standings preview.
        GameReportPageExamplePanel.BackColor = GameReportPageBackColor
        GameReportPageTextLabel.BackColor = GameReportPageBackColor
        GameReportPageTextLabel.ForeColor = GameReportPageTextColor
        GameReportTitleLineLabel.BackColor = GameReportTitleBackColor
        GameReportTitleLineLabel.ForeColor = GameReportTitleTextColor
        GameReportLgDivLabel.BackColor = GameReportLgDivBackColor
        GameReportLgDivLabel.ForeColor = GameReportLgDivTextColor
        GameReportDataLineLabel.BackColor = GameReportDataLineBackColor
        GameReportDataLineLabel.ForeColor = GameReportDataLineTextColor
        GameReportAltDataLineLabel.BackColor = GameReportAltDataLineBackColor
        GameReportAltDataLineLabel.ForeColor = GameReportAltDataLineTextColor
        ' Repeated data and alt rows give the game report preview its four-row stripe.
        GameReportDataLineLabel2.BackColor = GameReportDataLineBackColor
        GameReportDataLineLabel2.ForeColor = GameReportDataLineTextColor
        GameReportAltDataLineLabel2.BackColor = GameReportAltDataLineBackColor
        GameReportAltDataLineLabel2.ForeColor = GameReportAltDataLineTextColor
        ' Game report link samples on the page, data line and alt data line backgrounds, all drawn
        ' in GameReportLinkColor.
        GameReportLinkRegColorLabel.BackColor = GameReportPageBackColor
        GameReportLinkRegColorLabel.ForeColor = GameReportLinkColor
        GameReportLinkDataColorLabel.BackColor = GameReportDataLineBackColor
        GameReportLinkDataColorLabel.ForeColor = GameReportLinkColor
        GameReportLinkAltDataColorLabel.BackColor = GameReportAltDataLineBackColor
        GameReportLinkAltDataColorLabel.ForeColor = GameReportLinkColor

        ' Batting report swatches; each panel shows one of the eleven BattingReport colors as its
        ' background.
        BattingReportPageColorPanel.BackColor = BattingReportPageBackColor
        BattingReportPageTextColorPanel.BackColor = BattingReportPageTextColor
        BattingReportTitleBackColorPanel.BackColor = BattingReportTitleBackColor
        BattingReportTitleTextColorPanel.BackColor = BattingReportTitleTextColor
        BattingReportLgDivBackColorPanel.BackColor = BattingReportLgDivBackColor
        BattingReportLgDivTextColorPanel.BackColor = BattingReportLgDivTextColor
        BattingReportDataLineBackColorPanel.BackColor = BattingReportDataLineBackColor
        BattingReportDataLineTextColorPanel.BackColor = BattingReportDataLineTextColor
        BattingReportAltDataLineBackColorPanel.BackColor = BattingReportAltDataLineBackColor
        BattingReportAltDataLineTextColorPanel.BackColor = BattingReportAltDataLineTextColor
        BattingReportLinkColorPanel.BackColor = BattingReportLinkColor

        ' Batting report preview; the page back color fills both the example panel and the
        ' page-text label so the text sample blends into the page.
        BattingReportPageExamplePanel.BackColor = BattingReportPageBackColor
        BattingReportPageTextLabel.BackColor = BattingReportPageBackColor
        BattingReportPageTextLabel.ForeColor = BattingReportPageTextColor
        BattingReportTitleLineLabel.BackColor = BattingReportTitleBackColor
        BattingReportTitleLineLabel.ForeColor = BattingReportTitleTextColor
        BattingReportLgDivLabel.BackColor = BattingReportLgDivBackColor
        BattingReportLgDivLabel.ForeColor = BattingReportLgDivTextColor
        BattingReportDataLineLabel.BackColor = BattingReportDataLineBackColor
        BattingReportDataLineLabel.ForeColor = BattingReportDataLineTextColor
        BattingReportAltDataLineLabel.BackColor = BattingReportAltDataLineBackColor
        BattingReportAltDataLineLabel.ForeColor = BattingReportAltDataLineTextColor
        ' Second batting data and alt rows, reusing the first pair's colors to show alternation.
        BattingReportDataLineLabel2.BackColor = BattingReportDataLineBackColor
        BattingReportDataLineLabel2.ForeColor = BattingReportDataLineTextColor
        BattingReportAltDataLineLabel2.BackColor = BattingReportAltDataLineBackColor
        BattingReportAltDataLineLabel2.ForeColor = BattingReportAltDataLineTextColor
        ' Batting link color shown against the three batting backgrounds it may sit on.
        BattingReportLinkRegColorLabel.BackColor = BattingReportPageBackColor
        BattingReportLinkRegColorLabel.ForeColor = BattingReportLinkColor
        BattingReportLinkDataColorLabel.BackColor = BattingReportDataLineBackColor
        BattingReportLinkDataColorLabel.ForeColor = BattingReportLinkColor
        BattingReportLinkAltDataColorLabel.BackColor = BattingReportAltDataLineBackColor
        BattingReportLinkAltDataColorLabel.ForeColor = BattingReportLinkColor

        ' Pitching report swatches; these are independent of the pitching leaders swatches set
        ' further down.
        PitchingReportPageColorPanel.BackColor = PitchingReportPageBackColor
        PitchingReportPageTextColorPanel.BackColor = PitchingReportPageTextColor
        PitchingReportTitleBackColorPanel.BackColor = PitchingReportTitleBackColor
        PitchingReportTitleTextColorPanel.BackColor = PitchingReportTitleTextColor
        PitchingReportLgDivBackColorPanel.BackColor = PitchingReportLgDivBackColor
        PitchingReportLgDivTextColorPanel.BackColor = PitchingReportLgDivTextColor
        PitchingReportDataLineBackColorPanel.BackColor = PitchingReportDataLineBackColor
        PitchingReportDataLineTextColorPanel.BackColor = PitchingReportDataLineTextColor
        PitchingReportAltDataLineBackColorPanel.BackColor = PitchingReportAltDataLineBackColor
        PitchingReportAltDataLineTextColorPanel.BackColor = PitchingReportAltDataLineTextColor
        PitchingReportLinkColorPanel.BackColor = PitchingReportLinkColor

        ' Pitching report preview; the label colors pair back and text colors the same way as in
        ' the other previews.
        PitchingReportPageExamplePanel.BackColor = PitchingReportPageBackColor
        PitchingReportPageTextLabel.BackColor = PitchingReportPageBackColor
        PitchingReportPageTextLabel.ForeColor = PitchingReportPageTextColor
        PitchingReportTitleLineLabel.BackColor = PitchingReportTitleBackColor
        PitchingReportTitleLineLabel.ForeColor = PitchingReportTitleTextColor
        PitchingReportLgDivLabel.BackColor = PitchingReportLgDivBackColor
        PitchingReportLgDivLabel.ForeColor = PitchingReportLgDivTextColor
        PitchingReportDataLineLabel.BackColor = PitchingReportDataLineBackColor
        PitchingReportDataLineLabel.ForeColor = PitchingReportDataLineTextColor
        PitchingReportAltDataLineLabel.BackColor = PitchingReportAltDataLineBackColor
        PitchingReportAltDataLineLabel.ForeColor = PitchingReportAltDataLineTextColor
        ' Repeated pitching data and alt rows for the striped sample.
        PitchingReportDataLineLabel2.BackColor = PitchingReportDataLineBackColor
        PitchingReportDataLineLabel2.ForeColor = PitchingReportDataLineTextColor
        PitchingReportAltDataLineLabel2.BackColor = PitchingReportAltDataLineBackColor
        PitchingReportAltDataLineLabel2.ForeColor = PitchingReportAltDataLineTextColor
        ' Pitching link samples on the page, data line and alt data line backgrounds.
        PitchingReportLinkRegColorLabel.BackColor = PitchingReportPageBackColor
        PitchingReportLinkRegColorLabel.ForeColor = PitchingReportLinkColor
        PitchingReportLinkDataColorLabel.BackColor = PitchingReportDataLineBackColor
        PitchingReportLinkDataColorLabel.ForeColor = PitchingReportLinkColor
        PitchingReportLinkAltDataColorLabel.BackColor = PitchingReportAltDataLineBackColor
        PitchingReportLinkAltDataColorLabel.ForeColor = PitchingReportLinkColor

        ' Fielding report swatches, eleven panels as in every other group.
        FieldingReportPageColorPanel.BackColor = FieldingReportPageBackColor
        FieldingReportPageTextColorPanel.BackColor = FieldingReportPageTextColor
        FieldingReportTitleBackColorPanel.BackColor = FieldingReportTitleBackColor
        FieldingReportTitleTextColorPanel.BackColor = FieldingReportTitleTextColor
        FieldingReportLgDivBackColorPanel.BackColor = FieldingReportLgDivBackColor
        FieldingReportLgDivTextColorPanel.BackColor = FieldingReportLgDivTextColor
        FieldingReportDataLineBackColorPanel.BackColor = FieldingReportDataLineBackColor
        FieldingReportDataLineTextColorPanel.BackColor = FieldingReportDataLineTextColor
        FieldingReportAltDataLineBackColorPanel.BackColor = FieldingReportAltDataLineBackColor
        FieldingReportAltDataLineTextColorPanel.BackColor = FieldingReportAltDataLineTextColor
        FieldingReportLinkColorPanel.BackColor = FieldingReportLinkColor

        ' Fielding report preview; the page back color is applied to both the example panel and
        ' the page-text label.
        FieldingReportPageExamplePanel.BackColor = FieldingReportPageBackColor
        FieldingReportPageTextLabel.BackColor = FieldingReportPageBackColor
        FieldingReportPageTextLabel.ForeColor = FieldingReportPageTextColor
        FieldingReportTitleLineLabel.BackColor = FieldingReportTitleBackColor
        FieldingReportTitleLineLabel.ForeColor = FieldingReportTitleTextColor
        FieldingReportLgDivLabel.BackColor = FieldingReportLgDivBackColor
        FieldingReportLgDivLabel.ForeColor = FieldingReportLgDivTextColor
        FieldingReportDataLineLabel.BackColor = FieldingReportDataLineBackColor
        FieldingReportDataLineLabel.ForeColor = FieldingReportDataLineTextColor
        FieldingReportAltDataLineLabel.BackColor = FieldingReportAltDataLineBackColor
        FieldingReportAltDataLineLabel.ForeColor = FieldingReportAltDataLineTextColor
        ' Second fielding data and alt rows, repeating the first pair so the alternation is
        ' visible.
        FieldingReportDataLineLabel2.BackColor = FieldingReportDataLineBackColor
        FieldingReportDataLineLabel2.ForeColor = FieldingReportDataLineTextColor
        FieldingReportAltDataLineLabel2.BackColor = FieldingReportAltDataLineBackColor
        FieldingReportAltDataLineLabel2.ForeColor = FieldingReportAltDataLineTextColor
        ' Fielding link color previewed on its three possible backgrounds.
        FieldingReportLinkRegColorLabel.BackColor = FieldingReportPageBackColor
        FieldingReportLinkRegColorLabel.ForeColor = FieldingReportLinkColor
        FieldingReportLinkDataColorLabel.BackColor = FieldingReportDataLineBackColor
        FieldingReportLinkDataColorLabel.ForeColor = FieldingReportLinkColor
        FieldingReportLinkAltDataColorLabel.BackColor = FieldingReportAltDataLineBackColor
        FieldingReportLinkAltDataColorLabel.ForeColor = FieldingReportLinkColor

        ' Batting leaders swatches; these read only BattingLeadersReport fields, never the
        ' BattingReport ones.
        BattingLeadersReportPageColorPanel.BackColor = BattingLeadersReportPageBackColor
        BattingLeadersReportPageTextColorPanel.BackColor = BattingLeadersReportPageTextColor
        BattingLeadersReportTitleBackColorPanel.BackColor = BattingLeadersReportTitleBackColor
        BattingLeadersReportTitleTextColorPanel.BackColor = BattingLeadersReportTitleTextColor
        BattingLeadersReportLgDivBackColorPanel.BackColor = BattingLeadersReportLgDivBackColor
        BattingLeadersReportLgDivTextColorPanel.BackColor = BattingLeadersReportLgDivTextColor
        BattingLeadersReportDataLineBackColorPanel.BackColor = BattingLeadersReportDataLineBackColor
        BattingLeadersReportDataLineTextColorPanel.BackColor = BattingLeadersReportDataLineTextColor
        BattingLeadersReportAltDataLineBackColorPanel.BackColor = BattingLeadersReportAltDataLineBackColor
        BattingLeadersReportAltDataLineTextColorPanel.BackColor = BattingLeadersReportAltDataLineTextColor
        BattingLeadersReportLinkColorPanel.BackColor = BattingLeadersReportLinkColor

        ' Batting leaders preview; the same layout as the other previews, driven by its own eleven
        ' colors.
        BattingLeadersReportPageExamplePanel.BackColor = BattingLeadersReportPageBackColor
        BattingLeadersReportPageTextLabel.BackColor = BattingLeadersReportPageBackColor
        BattingLeadersReportPageTextLabel.ForeColor = BattingLeadersReportPageTextColor
        BattingLeadersReportTitleLineLabel.BackColor = BattingLeadersReportTitleBackColor
        BattingLeadersReportTitleLineLabel.ForeColor = BattingLeadersReportTitleTextColor
        BattingLeadersReportLgDivLabel.BackColor = BattingLeadersReportLgDivBackColor
        BattingLeadersReportLgDivLabel.ForeColor = BattingLeadersReportLgDivTextColor
        BattingLeadersReportDataLineLabel.BackColor = BattingLeadersReportDataLineBackColor
        BattingLeadersReportDataLineLabel.ForeColor = BattingLeadersReportDataLineTextColor
        BattingLeadersReportAltDataLineLabel.BackColor = BattingLeadersReportAltDataLineBackColor
        BattingLeadersReportAltDataLineLabel.ForeColor = BattingLeadersReportAltDataLineTextColor
        ' Repeated batting leaders data and alt rows for the stripe.
        BattingLeadersReportDataLineLabel2.BackColor = BattingLeadersReportDataLineBackColor
        BattingLeadersReportDataLineLabel2.ForeColor = BattingLeadersReportDataLineTextColor
        BattingLeadersReportAltDataLineLabel2.BackColor = BattingLeadersReportAltDataLineBackColor
        BattingLeadersReportAltDataLineLabel2.ForeColor = BattingLeadersReportAltDataLineTextColor
        ' Batting leaders link samples on page, data line and alt data line backgrounds.
        BattingLeadersReportLinkRegColorLabel.BackColor = BattingLeadersReportPageBackColor
        BattingLeadersReportLinkRegColorLabel.ForeColor = BattingLeadersReportLinkColor
        BattingLeadersReportLinkDataColorLabel.BackColor = BattingLeadersReportDataLineBackColor
        BattingLeadersReportLinkDataColorLabel.ForeColor = BattingLeadersReportLinkColor
        BattingLeadersReportLinkAltDataColorLabel.BackColor = BattingLeadersReportAltDataLineBackColor
        BattingLeadersReportLinkAltDataColorLabel.ForeColor = BattingLeadersReportLinkColor

        ' Pitching leaders swatches, the last of the seven groups.
        PitchingLeadersReportPageColorPanel.BackColor = PitchingLeadersReportPageBackColor
        PitchingLeadersReportPageTextColorPanel.BackColor = PitchingLeadersReportPageTextColor
        PitchingLeadersReportTitleBackColorPanel.BackColor = PitchingLeadersReportTitleBackColor
        PitchingLeadersReportTitleTextColorPanel.BackColor = PitchingLeadersReportTitleTextColor
        PitchingLeadersReportLgDivBackColorPanel.BackColor = PitchingLeadersReportLgDivBackColor
        PitchingLeadersReportLgDivTextColorPanel.BackColor = PitchingLeadersReportLgDivTextColor
        PitchingLeadersReportDataLineBackColorPanel.BackColor = PitchingLeadersReportDataLineBackColor
        PitchingLeadersReportDataLineTextColorPanel.BackColor = PitchingLeadersReportDataLineTextColor
        PitchingLeadersReportAltDataLineBackColorPanel.BackColor = PitchingLeadersReportAltDataLineBackColor
        PitchingLeadersReportAltDataLineTextColorPanel.BackColor = PitchingLeadersReportAltDataLineTextColor
        PitchingLeadersReportLinkColorPanel.BackColor = PitchingLeadersReportLinkColor

        ' Pitching leaders preview; the example panel and page-text label take the page back
        ' color.
        PitchingLeadersReportPageExamplePanel.BackColor = PitchingLeadersReportPageBackColor
        PitchingLeadersReportPageTextLabel.BackColor = PitchingLeadersReportPageBackColor
        PitchingLeadersReportPageTextLabel.ForeColor = PitchingLeadersReportPageTextColor
        PitchingLeadersReportTitleLineLabel.BackColor = PitchingLeadersReportTitleBackColor
        PitchingLeadersReportTitleLineLabel.ForeColor = PitchingLeadersReportTitleTextColor
        PitchingLeadersReportLgDivLabel.BackColor = PitchingLeadersReportLgDivBackColor
        PitchingLeadersReportLgDivLabel.ForeColor = PitchingLeadersReportLgDivTextColor
        PitchingLeadersReportDataLineLabel.BackColor = PitchingLeadersReportDataLineBackColor
        PitchingLeadersReportDataLineLabel.ForeColor = PitchingLeadersReportDataLineTextColor
        PitchingLeadersReportAltDataLineLabel.BackColor = PitchingLeadersReportAltDataLineBackColor
        PitchingLeadersReportAltDataLineLabel.ForeColor = PitchingLeadersReportAltDataLineTextColor
        ' Second pitching leaders data and alt rows, reusing the first pair's schemes.
        PitchingLeadersReportDataLineLabel2.BackColor = PitchingLeadersReportDataLineBackColor
        PitchingLeadersReportDataLineLabel2.ForeColor = PitchingLeadersReportDataLineTextColor
        PitchingLeadersReportAltDataLineLabel2.BackColor = PitchingLeadersReportAltDataLineBackColor
        PitchingLeadersReportAltDataLineLabel2.ForeColor = PitchingLeadersReportAltDataLineTextColor
        ' Pitching leaders link color shown on the page, data line and alt data line backgrounds.
        PitchingLeadersReportLinkRegColorLabel.BackColor = PitchingLeadersReportPageBackColor
        PitchingLeadersReportLinkRegColorLabel.ForeColor = PitchingLeadersReportLinkColor
        PitchingLeadersReportLinkDataColorLabel.BackColor = PitchingLeadersReportDataLineBackColor
        PitchingLeadersReportLinkDataColorLabel.ForeColor = PitchingLeadersReportLinkColor
        PitchingLeadersReportLinkAltDataColorLabel.BackColor = PitchingLeadersReportAltDataLineBackColor
        ' This is the last write in the method. A new report kind would need its own block of
        ' swatch and preview assignments here, matching fields and defaults, and a reset handler
        ' above.
        PitchingLeadersReportLinkAltDataColorLabel.ForeColor = PitchingLeadersReportLinkColor

    End Sub

#End Region

End Class
