' Declares a Windows Forms dialog whose fields hold the controls for building a website: a
' generate button with a progress label, a tab control with seven tab pages, and sets of color
' panels and sample labels for each styled page kind. The fields are grouped by name prefix
' (Standings, GameReport, BattingReport, PitchingReport, FieldingReport, PitchingLeadersReport),
' and most sets repeat one pattern of back and text color panels for the title line, LgDiv line,
' data line and alternate data line, plus page background, page text and link colors. One
' ColorDialog field and one public string field, dbpath, are the only members not tied to a single
' prefix besides the tabs and labels. Every control field is declared WithEvents, so methods with
' Handles clauses can receive its events.
Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Container that the Windows Forms designer pattern uses to hold non-control components so
    ''' they are disposed with the form; as a reference field it stays Nothing until something
    ''' assigns it, so any Dispose logic must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' Public so code outside the form can set it before or after showing the form; as a String
    ''' field it starts as Nothing, so anything reading it must allow for Nothing and for an empty
    ''' string until a caller assigns a value.
    ''' </summary>
    Public dbpath As String

#Region " Website Style Color Property Variables "

#End Region

#Region " Website Style Controls "

    ''' <summary>
    ''' The numbered labels here and further down carry no role in their names; find a label's use
    ''' by its text and placement on the form, not by its number, before renaming or removing one.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because the field is WithEvents, VB moves any Handles GenerateButton.Click handler onto a
    ''' new button when the field is reassigned, so replacing the instance needs no manual
    ''' AddHandler or RemoveHandler.
    ''' </summary>
    Friend WithEvents GenerateButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A Label rather than a ProgressBar, so progress can only be reported as text set on this
    ''' control.
    ''' </summary>
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Title line colors come as a back and text pair, and the LgDiv, data line and alternate data
    ''' line colors below follow the same pairing, so each styled line needs two panels.
    ''' </summary>
    Friend WithEvents StandingsTitleBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsTitleTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsLgDivBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsLgDivTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsAltDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsDataLineBackColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Page-level colors: background here, page text and link color as separate panels further
    ''' down, so the page has three colors beside the four line pairs.
    ''' </summary>
    Friend WithEvents StandingsPageColorPanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsAltDataLineTextColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Sample area for the standings colors; the labels that follow are named after the element
    ''' each one previews.
    ''' </summary>
    Friend WithEvents StandingsPageExamplePanel As System.Windows.Forms.Panel
    Friend WithEvents StandingsTitleLineLabel As System.Windows.Forms.Label
    Friend WithEvents StandingsLgDivLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The data line and alternate data line each have two sample labels (the plain name and a 2
    ''' suffix), so a change to either line's colors must reach both labels to keep the sample
    ''' consistent.
    ''' </summary>
    Friend WithEvents StandingsDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents StandingsAltDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents StandingsPageTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents StandingsPageTextLabel As System.Windows.Forms.Label
    Friend WithEvents StandingsDataLineLabel2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only one ColorDialog field exists on the form, so every tab's color picking would go through
    ''' this instance; its Color and CustomColors values persist on the instance between ShowDialog
    ''' calls for as long as the form lives.
    ''' </summary>
    Friend WithEvents CustomColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents StandingsAltDataLineLabel2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single link color panel with three sample labels (Reg, Data, AltData) lets the same link
    ''' color be shown against the page background and against both data line backgrounds.
    ''' </summary>
    Friend WithEvents StandingsLinkColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents StandingsLinkRegColorLabel As System.Windows.Forms.Label
    Friend WithEvents StandingsLinkDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents StandingsLinkAltDataColorLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Reset button for the standings set; the game, batting, pitching and fielding sets each have
    ''' their own Reset button below, so resetting is per set rather than form-wide.
    ''' </summary>
    Friend WithEvents ResetStandingsColorsButton As System.Windows.Forms.Button
    Friend WithEvents ResetGameReportButton As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The game report set repeats the standings names with a GameReport prefix: page text and page
    ''' color panels, link panel, example panel, sample labels and four back and text line pairs.
    ''' </summary>
    Friend WithEvents GameReportPageTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GameReportPageColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Same link preview scheme as the standings set: one color panel and three sample labels below
    ''' for the Reg, Data and AltData backgrounds.
    ''' </summary>
    Friend WithEvents GameReportLinkColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportPageExamplePanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportLinkAltDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportLinkDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportLinkRegColorLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportAltDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents GameReportDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents GameReportPageTextLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportAltDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportLgDivLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportTitleLineLabel As System.Windows.Forms.Label
    Friend WithEvents GameReportAltDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportAltDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportLgDivTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportLgDivBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportTitleTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents GameReportTitleBackColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The batting report set uses the BattingReport prefix with the same members as the game
    ''' report set, so adding a style element to one set means adding a panel and sample labels to
    ''' every prefixed set to keep them parallel.
    ''' </summary>
    Friend WithEvents ResetBattingReportButton As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents BattingReportPageTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BattingReportPageColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents BattingReportLinkColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportPageExamplePanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportLinkAltDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportLinkDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportLinkRegColorLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportAltDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents BattingReportDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents BattingReportPageTextLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportAltDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportLgDivLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportTitleLineLabel As System.Windows.Forms.Label
    Friend WithEvents BattingReportAltDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportAltDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportLgDivTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportLgDivBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportTitleTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents BattingReportTitleBackColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The pitching report set follows the same PitchingReport-prefixed layout: reset button, page
    ''' text and page color panels, link panel, example panel, sample labels and the four line
    ''' pairs.
    ''' </summary>
    Friend WithEvents ResetPitchingReportButton As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents PitchingReportPageTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents PitchingReportPageColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents PitchingReportLinkColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportPageExamplePanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportLinkAltDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportLinkDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportLinkRegColorLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportAltDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents PitchingReportDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents PitchingReportPageTextLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportAltDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportLgDivLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportTitleLineLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingReportAltDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportAltDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportLgDivTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportLgDivBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportTitleTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingReportTitleBackColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The fielding report set uses the FieldingReport prefix; its title line has only a text color
    ''' panel declared, while the LgDiv, data and alternate data lines have both back and text
    ''' panels.
    ''' </summary>
    Friend WithEvents ResetFieldingReportButton As System.Windows.Forms.Button
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents FieldingReportPageTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents FieldingReportPageColorPanel As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents FieldingReportLinkColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportPageExamplePanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportLinkAltDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportLinkDataColorLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportLinkRegColorLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportAltDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents FieldingReportDataLineLabel2 As System.Windows.Forms.Label
    Friend WithEvents FieldingReportPageTextLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportAltDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportDataLineLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportLgDivLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportTitleLineLabel As System.Windows.Forms.Label
    Friend WithEvents FieldingReportAltDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportAltDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportDataLineTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportDataLineBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportLgDivTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportLgDivBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents FieldingReportTitleTextColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Under the PitchingLeadersReport prefix only the LgDiv and title line back and text pairs are
    ''' declared; no page, data line, link, example panel or reset button fields exist with that
    ''' prefix.
    ''' </summary>
    Friend WithEvents PitchingLeadersReportLgDivTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingLeadersReportLgDivBackColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingLeadersReportTitleTextColorPanel As System.Windows.Forms.Panel
    Friend WithEvents PitchingLeadersReportTitleBackColorPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Holds the seven tab pages declared next (standings, game, batting, pitching and fielding
    ''' reports, batting leaders and pitching leaders); which controls sit on which tab is set by
    ''' each control's parent, not by these field declarations.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents StandingsPageTab As System.Windows.Forms.TabPage
    Friend WithEvents GameReportTab As System.Windows.Forms.TabPage
    Friend WithEvents BattingReportTab As System.Windows.Forms.TabPage
    Friend WithEvents PitchingReportTab As System.Windows.Forms.TabPage
    Friend WithEvents FieldingReportTab As System.Windows.Forms.TabPage
    Friend WithEvents BattingLeadersReportTab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A label apart from the color sets, declared among the tab pages, for text about the loaded
    ''' season.
    ''' </summary>
    Friend WithEvents LoadedSeasonLabel As System.Windows.Forms.Label
    Friend WithEvents PitchingLeadersReportTab As System.Windows.Forms.TabPage

#End Region

End Class
