Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressLabel = New System.Windows.Forms.Label
        Me.GenerateButton = New System.Windows.Forms.Button
        Me.StandingsLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.StandingsPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.StandingsPageExamplePanel = New System.Windows.Forms.Panel
        Me.StandingsLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.StandingsLinkDataColorLabel = New System.Windows.Forms.Label
        Me.StandingsLinkRegColorLabel = New System.Windows.Forms.Label
        Me.StandingsAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.StandingsDataLineLabel2 = New System.Windows.Forms.Label
        Me.StandingsPageTextLabel = New System.Windows.Forms.Label
        Me.StandingsAltDataLineLabel = New System.Windows.Forms.Label
        Me.StandingsDataLineLabel = New System.Windows.Forms.Label
        Me.StandingsLgDivLabel = New System.Windows.Forms.Label
        Me.StandingsTitleLineLabel = New System.Windows.Forms.Label
        Me.StandingsAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.StandingsAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.StandingsDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.StandingsDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.StandingsPageColorPanel = New System.Windows.Forms.Panel
        Me.StandingsLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.StandingsLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.StandingsTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.StandingsTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CustomColorDialog = New System.Windows.Forms.ColorDialog
        Me.ResetStandingsColorsButton = New System.Windows.Forms.Button
        Me.ResetGameReportButton = New System.Windows.Forms.Button
        Me.GameReportLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.GameReportPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.GameReportPageExamplePanel = New System.Windows.Forms.Panel
        Me.GameReportLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.GameReportLinkDataColorLabel = New System.Windows.Forms.Label
        Me.GameReportLinkRegColorLabel = New System.Windows.Forms.Label
        Me.GameReportAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.GameReportDataLineLabel2 = New System.Windows.Forms.Label
        Me.GameReportPageTextLabel = New System.Windows.Forms.Label
        Me.GameReportAltDataLineLabel = New System.Windows.Forms.Label
        Me.GameReportDataLineLabel = New System.Windows.Forms.Label
        Me.GameReportLgDivLabel = New System.Windows.Forms.Label
        Me.GameReportTitleLineLabel = New System.Windows.Forms.Label
        Me.GameReportAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.GameReportAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.GameReportDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.GameReportDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.GameReportPageColorPanel = New System.Windows.Forms.Panel
        Me.GameReportLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.GameReportLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.GameReportTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.GameReportTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.ResetBattingReportButton = New System.Windows.Forms.Button
        Me.BattingReportLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.BattingReportPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.BattingReportPageExamplePanel = New System.Windows.Forms.Panel
        Me.BattingReportLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.BattingReportLinkDataColorLabel = New System.Windows.Forms.Label
        Me.BattingReportLinkRegColorLabel = New System.Windows.Forms.Label
        Me.BattingReportAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.BattingReportDataLineLabel2 = New System.Windows.Forms.Label
        Me.BattingReportPageTextLabel = New System.Windows.Forms.Label
        Me.BattingReportAltDataLineLabel = New System.Windows.Forms.Label
        Me.BattingReportDataLineLabel = New System.Windows.Forms.Label
        Me.BattingReportLgDivLabel = New System.Windows.Forms.Label
        Me.BattingReportTitleLineLabel = New System.Windows.Forms.Label
        Me.BattingReportAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportPageColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingReportTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.ResetPitchingReportButton = New System.Windows.Forms.Button
        Me.PitchingReportLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.PitchingReportPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.PitchingReportPageExamplePanel = New System.Windows.Forms.Panel
        Me.PitchingReportLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.PitchingReportLinkDataColorLabel = New System.Windows.Forms.Label
        Me.PitchingReportLinkRegColorLabel = New System.Windows.Forms.Label
        Me.PitchingReportAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.PitchingReportDataLineLabel2 = New System.Windows.Forms.Label
        Me.PitchingReportPageTextLabel = New System.Windows.Forms.Label
        Me.PitchingReportAltDataLineLabel = New System.Windows.Forms.Label
        Me.PitchingReportDataLineLabel = New System.Windows.Forms.Label
        Me.PitchingReportLgDivLabel = New System.Windows.Forms.Label
        Me.PitchingReportTitleLineLabel = New System.Windows.Forms.Label
        Me.PitchingReportAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportPageColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingReportTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.ResetFieldingReportButton = New System.Windows.Forms.Button
        Me.FieldingReportLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label60 = New System.Windows.Forms.Label
        Me.FieldingReportPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label61 = New System.Windows.Forms.Label
        Me.FieldingReportPageExamplePanel = New System.Windows.Forms.Panel
        Me.FieldingReportLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.FieldingReportLinkDataColorLabel = New System.Windows.Forms.Label
        Me.FieldingReportLinkRegColorLabel = New System.Windows.Forms.Label
        Me.FieldingReportAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.FieldingReportDataLineLabel2 = New System.Windows.Forms.Label
        Me.FieldingReportPageTextLabel = New System.Windows.Forms.Label
        Me.FieldingReportAltDataLineLabel = New System.Windows.Forms.Label
        Me.FieldingReportDataLineLabel = New System.Windows.Forms.Label
        Me.FieldingReportLgDivLabel = New System.Windows.Forms.Label
        Me.FieldingReportTitleLineLabel = New System.Windows.Forms.Label
        Me.FieldingReportAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportPageColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.FieldingReportTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.ResetBattingLeadersReportButton = New System.Windows.Forms.Button
        Me.BattingLeadersReportLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label72 = New System.Windows.Forms.Label
        Me.BattingLeadersReportPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label73 = New System.Windows.Forms.Label
        Me.BattingLeadersReportPageExamplePanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportLinkDataColorLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportLinkRegColorLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.BattingLeadersReportDataLineLabel2 = New System.Windows.Forms.Label
        Me.BattingLeadersReportPageTextLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportAltDataLineLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportDataLineLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportLgDivLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportTitleLineLabel = New System.Windows.Forms.Label
        Me.BattingLeadersReportAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportPageColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.BattingLeadersReportTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.ResetPitchingLeadersReportButton = New System.Windows.Forms.Button
        Me.PitchingLeadersReportLinkColorPanel = New System.Windows.Forms.Panel
        Me.Label84 = New System.Windows.Forms.Label
        Me.PitchingLeadersReportPageTextColorPanel = New System.Windows.Forms.Panel
        Me.Label85 = New System.Windows.Forms.Label
        Me.PitchingLeadersReportPageExamplePanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportLinkAltDataColorLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportLinkDataColorLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportLinkRegColorLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportAltDataLineLabel2 = New System.Windows.Forms.Label
        Me.PitchingLeadersReportDataLineLabel2 = New System.Windows.Forms.Label
        Me.PitchingLeadersReportPageTextLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportAltDataLineLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportDataLineLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportLgDivLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportTitleLineLabel = New System.Windows.Forms.Label
        Me.PitchingLeadersReportAltDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportAltDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportDataLineTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportDataLineBackColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportPageColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportLgDivTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportLgDivBackColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportTitleTextColorPanel = New System.Windows.Forms.Panel
        Me.PitchingLeadersReportTitleBackColorPanel = New System.Windows.Forms.Panel
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.StandingsPageTab = New System.Windows.Forms.TabPage
        Me.BattingReportTab = New System.Windows.Forms.TabPage
        Me.GameReportTab = New System.Windows.Forms.TabPage
        Me.PitchingReportTab = New System.Windows.Forms.TabPage
        Me.FieldingReportTab = New System.Windows.Forms.TabPage
        Me.BattingLeadersReportTab = New System.Windows.Forms.TabPage
        Me.PitchingLeadersReportTab = New System.Windows.Forms.TabPage
        Me.LoadedSeasonLabel = New System.Windows.Forms.Label
        Me.StandingsPageExamplePanel.SuspendLayout()
        Me.GameReportPageExamplePanel.SuspendLayout()
        Me.BattingReportPageExamplePanel.SuspendLayout()
        Me.PitchingReportPageExamplePanel.SuspendLayout()
        Me.FieldingReportPageExamplePanel.SuspendLayout()
        Me.BattingLeadersReportPageExamplePanel.SuspendLayout()
        Me.PitchingLeadersReportPageExamplePanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.StandingsPageTab.SuspendLayout()
        Me.BattingReportTab.SuspendLayout()
        Me.GameReportTab.SuspendLayout()
        Me.PitchingReportTab.SuspendLayout()
        Me.FieldingReportTab.SuspendLayout()
        Me.BattingLeadersReportTab.SuspendLayout()
        Me.PitchingLeadersReportTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Progress:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(65, 44)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(464, 16)
        Me.ProgressLabel.TabIndex = 1
        Me.ProgressLabel.Text = "Ready."
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GenerateButton
        '
        Me.GenerateButton.Location = New System.Drawing.Point(537, 36)
        Me.GenerateButton.Name = "GenerateButton"
        Me.GenerateButton.Size = New System.Drawing.Size(75, 23)
        Me.GenerateButton.TabIndex = 2
        Me.GenerateButton.Text = "Generate"
        '
        'StandingsLinkColorPanel
        '
        Me.StandingsLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.StandingsLinkColorPanel.Name = "StandingsLinkColorPanel"
        Me.StandingsLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsLinkColorPanel.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Hyperlink"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StandingsPageTextColorPanel
        '
        Me.StandingsPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.StandingsPageTextColorPanel.Name = "StandingsPageTextColorPanel"
        Me.StandingsPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsPageTextColorPanel.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 16)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Page Text"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StandingsPageExamplePanel
        '
        Me.StandingsPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsLinkAltDataColorLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsLinkDataColorLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsLinkRegColorLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsAltDataLineLabel2)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsDataLineLabel2)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsPageTextLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsAltDataLineLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsDataLineLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsLgDivLabel)
        Me.StandingsPageExamplePanel.Controls.Add(Me.StandingsTitleLineLabel)
        Me.StandingsPageExamplePanel.Location = New System.Drawing.Point(160, 40)
        Me.StandingsPageExamplePanel.Name = "StandingsPageExamplePanel"
        Me.StandingsPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.StandingsPageExamplePanel.TabIndex = 18
        '
        'StandingsLinkAltDataColorLabel
        '
        Me.StandingsLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.StandingsLinkAltDataColorLabel.Name = "StandingsLinkAltDataColorLabel"
        Me.StandingsLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsLinkAltDataColorLabel.TabIndex = 9
        Me.StandingsLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'StandingsLinkDataColorLabel
        '
        Me.StandingsLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.StandingsLinkDataColorLabel.Name = "StandingsLinkDataColorLabel"
        Me.StandingsLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsLinkDataColorLabel.TabIndex = 8
        Me.StandingsLinkDataColorLabel.Text = "Link - Data"
        '
        'StandingsLinkRegColorLabel
        '
        Me.StandingsLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.StandingsLinkRegColorLabel.Name = "StandingsLinkRegColorLabel"
        Me.StandingsLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsLinkRegColorLabel.TabIndex = 7
        Me.StandingsLinkRegColorLabel.Text = "Link - Reg"
        '
        'StandingsAltDataLineLabel2
        '
        Me.StandingsAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.StandingsAltDataLineLabel2.Name = "StandingsAltDataLineLabel2"
        Me.StandingsAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.StandingsAltDataLineLabel2.TabIndex = 6
        Me.StandingsAltDataLineLabel2.Text = "Alt Data Line"
        '
        'StandingsDataLineLabel2
        '
        Me.StandingsDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.StandingsDataLineLabel2.Name = "StandingsDataLineLabel2"
        Me.StandingsDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.StandingsDataLineLabel2.TabIndex = 5
        Me.StandingsDataLineLabel2.Text = "Data Line"
        '
        'StandingsPageTextLabel
        '
        Me.StandingsPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.StandingsPageTextLabel.Name = "StandingsPageTextLabel"
        Me.StandingsPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsPageTextLabel.TabIndex = 4
        Me.StandingsPageTextLabel.Text = "Page Text"
        '
        'StandingsAltDataLineLabel
        '
        Me.StandingsAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.StandingsAltDataLineLabel.Name = "StandingsAltDataLineLabel"
        Me.StandingsAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsAltDataLineLabel.TabIndex = 3
        Me.StandingsAltDataLineLabel.Text = "Alt Data Line"
        '
        'StandingsDataLineLabel
        '
        Me.StandingsDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.StandingsDataLineLabel.Name = "StandingsDataLineLabel"
        Me.StandingsDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsDataLineLabel.TabIndex = 2
        Me.StandingsDataLineLabel.Text = "Data Line"
        '
        'StandingsLgDivLabel
        '
        Me.StandingsLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.StandingsLgDivLabel.Name = "StandingsLgDivLabel"
        Me.StandingsLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsLgDivLabel.TabIndex = 1
        Me.StandingsLgDivLabel.Text = "Lg/Div Line"
        '
        'StandingsTitleLineLabel
        '
        Me.StandingsTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.StandingsTitleLineLabel.Name = "StandingsTitleLineLabel"
        Me.StandingsTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.StandingsTitleLineLabel.TabIndex = 0
        Me.StandingsTitleLineLabel.Text = "Title Line"
        '
        'StandingsAltDataLineTextColorPanel
        '
        Me.StandingsAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.StandingsAltDataLineTextColorPanel.Name = "StandingsAltDataLineTextColorPanel"
        Me.StandingsAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsAltDataLineTextColorPanel.TabIndex = 17
        '
        'StandingsAltDataLineBackColorPanel
        '
        Me.StandingsAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.StandingsAltDataLineBackColorPanel.Name = "StandingsAltDataLineBackColorPanel"
        Me.StandingsAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsAltDataLineBackColorPanel.TabIndex = 16
        '
        'StandingsDataLineTextColorPanel
        '
        Me.StandingsDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.StandingsDataLineTextColorPanel.Name = "StandingsDataLineTextColorPanel"
        Me.StandingsDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsDataLineTextColorPanel.TabIndex = 15
        '
        'StandingsDataLineBackColorPanel
        '
        Me.StandingsDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.StandingsDataLineBackColorPanel.Name = "StandingsDataLineBackColorPanel"
        Me.StandingsDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsDataLineBackColorPanel.TabIndex = 14
        '
        'StandingsPageColorPanel
        '
        Me.StandingsPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.StandingsPageColorPanel.Name = "StandingsPageColorPanel"
        Me.StandingsPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsPageColorPanel.TabIndex = 13
        '
        'StandingsLgDivTextColorPanel
        '
        Me.StandingsLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.StandingsLgDivTextColorPanel.Name = "StandingsLgDivTextColorPanel"
        Me.StandingsLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsLgDivTextColorPanel.TabIndex = 12
        '
        'StandingsLgDivBackColorPanel
        '
        Me.StandingsLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.StandingsLgDivBackColorPanel.Name = "StandingsLgDivBackColorPanel"
        Me.StandingsLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsLgDivBackColorPanel.TabIndex = 11
        '
        'StandingsTitleTextColorPanel
        '
        Me.StandingsTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.StandingsTitleTextColorPanel.Name = "StandingsTitleTextColorPanel"
        Me.StandingsTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsTitleTextColorPanel.TabIndex = 10
        '
        'StandingsTitleBackColorPanel
        '
        Me.StandingsTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StandingsTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandingsTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.StandingsTitleBackColorPanel.Name = "StandingsTitleBackColorPanel"
        Me.StandingsTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.StandingsTitleBackColorPanel.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Alt Data Line Text"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Alt Data Line Back"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Data Line Text"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Data Line Back"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Lg/Div Text"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Lg/Div Background"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Title Text"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Title Background"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Standings Page:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Page Background"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CustomColorDialog
        '
        Me.CustomColorDialog.AnyColor = True
        Me.CustomColorDialog.FullOpen = True
        '
        'ResetStandingsColorsButton
        '
        Me.ResetStandingsColorsButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetStandingsColorsButton.Name = "ResetStandingsColorsButton"
        Me.ResetStandingsColorsButton.Size = New System.Drawing.Size(248, 24)
        Me.ResetStandingsColorsButton.TabIndex = 23
        Me.ResetStandingsColorsButton.Text = "Reset Standings Colors To Default"
        '
        'ResetGameReportButton
        '
        Me.ResetGameReportButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetGameReportButton.Name = "ResetGameReportButton"
        Me.ResetGameReportButton.Size = New System.Drawing.Size(248, 24)
        Me.ResetGameReportButton.TabIndex = 48
        Me.ResetGameReportButton.Text = "Reset Game Report Colors To Default"
        '
        'GameReportLinkColorPanel
        '
        Me.GameReportLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.GameReportLinkColorPanel.Name = "GameReportLinkColorPanel"
        Me.GameReportLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportLinkColorPanel.TabIndex = 47
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 200)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "Hyperlink"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GameReportPageTextColorPanel
        '
        Me.GameReportPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.GameReportPageTextColorPanel.Name = "GameReportPageTextColorPanel"
        Me.GameReportPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportPageTextColorPanel.TabIndex = 45
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Page Text"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GameReportPageExamplePanel
        '
        Me.GameReportPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportLinkAltDataColorLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportLinkDataColorLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportLinkRegColorLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportAltDataLineLabel2)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportDataLineLabel2)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportPageTextLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportAltDataLineLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportDataLineLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportLgDivLabel)
        Me.GameReportPageExamplePanel.Controls.Add(Me.GameReportTitleLineLabel)
        Me.GameReportPageExamplePanel.Location = New System.Drawing.Point(160, 40)
        Me.GameReportPageExamplePanel.Name = "GameReportPageExamplePanel"
        Me.GameReportPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.GameReportPageExamplePanel.TabIndex = 43
        '
        'GameReportLinkAltDataColorLabel
        '
        Me.GameReportLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.GameReportLinkAltDataColorLabel.Name = "GameReportLinkAltDataColorLabel"
        Me.GameReportLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportLinkAltDataColorLabel.TabIndex = 9
        Me.GameReportLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'GameReportLinkDataColorLabel
        '
        Me.GameReportLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.GameReportLinkDataColorLabel.Name = "GameReportLinkDataColorLabel"
        Me.GameReportLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportLinkDataColorLabel.TabIndex = 8
        Me.GameReportLinkDataColorLabel.Text = "Link - Data"
        '
        'GameReportLinkRegColorLabel
        '
        Me.GameReportLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.GameReportLinkRegColorLabel.Name = "GameReportLinkRegColorLabel"
        Me.GameReportLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportLinkRegColorLabel.TabIndex = 7
        Me.GameReportLinkRegColorLabel.Text = "Link - Reg"
        '
        'GameReportAltDataLineLabel2
        '
        Me.GameReportAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.GameReportAltDataLineLabel2.Name = "GameReportAltDataLineLabel2"
        Me.GameReportAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.GameReportAltDataLineLabel2.TabIndex = 6
        Me.GameReportAltDataLineLabel2.Text = "Alt Data Line"
        '
        'GameReportDataLineLabel2
        '
        Me.GameReportDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.GameReportDataLineLabel2.Name = "GameReportDataLineLabel2"
        Me.GameReportDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.GameReportDataLineLabel2.TabIndex = 5
        Me.GameReportDataLineLabel2.Text = "Data Line"
        '
        'GameReportPageTextLabel
        '
        Me.GameReportPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.GameReportPageTextLabel.Name = "GameReportPageTextLabel"
        Me.GameReportPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportPageTextLabel.TabIndex = 4
        Me.GameReportPageTextLabel.Text = "Page Text"
        '
        'GameReportAltDataLineLabel
        '
        Me.GameReportAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.GameReportAltDataLineLabel.Name = "GameReportAltDataLineLabel"
        Me.GameReportAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportAltDataLineLabel.TabIndex = 3
        Me.GameReportAltDataLineLabel.Text = "Alt Data Line"
        '
        'GameReportDataLineLabel
        '
        Me.GameReportDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.GameReportDataLineLabel.Name = "GameReportDataLineLabel"
        Me.GameReportDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportDataLineLabel.TabIndex = 2
        Me.GameReportDataLineLabel.Text = "Data Line"
        '
        'GameReportLgDivLabel
        '
        Me.GameReportLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.GameReportLgDivLabel.Name = "GameReportLgDivLabel"
        Me.GameReportLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportLgDivLabel.TabIndex = 1
        Me.GameReportLgDivLabel.Text = "Lg/Div Line"
        '
        'GameReportTitleLineLabel
        '
        Me.GameReportTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.GameReportTitleLineLabel.Name = "GameReportTitleLineLabel"
        Me.GameReportTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.GameReportTitleLineLabel.TabIndex = 0
        Me.GameReportTitleLineLabel.Text = "Title Line"
        '
        'GameReportAltDataLineTextColorPanel
        '
        Me.GameReportAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.GameReportAltDataLineTextColorPanel.Name = "GameReportAltDataLineTextColorPanel"
        Me.GameReportAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportAltDataLineTextColorPanel.TabIndex = 42
        '
        'GameReportAltDataLineBackColorPanel
        '
        Me.GameReportAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.GameReportAltDataLineBackColorPanel.Name = "GameReportAltDataLineBackColorPanel"
        Me.GameReportAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportAltDataLineBackColorPanel.TabIndex = 41
        '
        'GameReportDataLineTextColorPanel
        '
        Me.GameReportDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.GameReportDataLineTextColorPanel.Name = "GameReportDataLineTextColorPanel"
        Me.GameReportDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportDataLineTextColorPanel.TabIndex = 40
        '
        'GameReportDataLineBackColorPanel
        '
        Me.GameReportDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.GameReportDataLineBackColorPanel.Name = "GameReportDataLineBackColorPanel"
        Me.GameReportDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportDataLineBackColorPanel.TabIndex = 39
        '
        'GameReportPageColorPanel
        '
        Me.GameReportPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.GameReportPageColorPanel.Name = "GameReportPageColorPanel"
        Me.GameReportPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportPageColorPanel.TabIndex = 38
        '
        'GameReportLgDivTextColorPanel
        '
        Me.GameReportLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.GameReportLgDivTextColorPanel.Name = "GameReportLgDivTextColorPanel"
        Me.GameReportLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportLgDivTextColorPanel.TabIndex = 37
        '
        'GameReportLgDivBackColorPanel
        '
        Me.GameReportLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.GameReportLgDivBackColorPanel.Name = "GameReportLgDivBackColorPanel"
        Me.GameReportLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportLgDivBackColorPanel.TabIndex = 36
        '
        'GameReportTitleTextColorPanel
        '
        Me.GameReportTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.GameReportTitleTextColorPanel.Name = "GameReportTitleTextColorPanel"
        Me.GameReportTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportTitleTextColorPanel.TabIndex = 35
        '
        'GameReportTitleBackColorPanel
        '
        Me.GameReportTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GameReportTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameReportTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.GameReportTitleBackColorPanel.Name = "GameReportTitleBackColorPanel"
        Me.GameReportTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.GameReportTitleBackColorPanel.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(16, 184)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 16)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "Alt Data Line Text"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 168)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 16)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "Alt Data Line Back"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(16, 152)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 16)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = "Data Line Text"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(16, 136)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 16)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Data Line Back"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 16)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Lg/Div Text"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(16, 104)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 16)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "Lg/Div Background"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(16, 88)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 16)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "Title Text"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(16, 72)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 16)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "Title Background"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(248, 16)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "Team Game Report"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 16)
        Me.Label35.TabIndex = 29
        Me.Label35.Text = "Page Background"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetBattingReportButton
        '
        Me.ResetBattingReportButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetBattingReportButton.Name = "ResetBattingReportButton"
        Me.ResetBattingReportButton.Size = New System.Drawing.Size(248, 24)
        Me.ResetBattingReportButton.TabIndex = 48
        Me.ResetBattingReportButton.Text = "Reset Batting Report Colors To Default"
        '
        'BattingReportLinkColorPanel
        '
        Me.BattingReportLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.BattingReportLinkColorPanel.Name = "BattingReportLinkColorPanel"
        Me.BattingReportLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportLinkColorPanel.TabIndex = 47
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 200)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 16)
        Me.Label36.TabIndex = 46
        Me.Label36.Text = "Hyperlink"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BattingReportPageTextColorPanel
        '
        Me.BattingReportPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.BattingReportPageTextColorPanel.Name = "BattingReportPageTextColorPanel"
        Me.BattingReportPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportPageTextColorPanel.TabIndex = 45
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 16)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "Page Text"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BattingReportPageExamplePanel
        '
        Me.BattingReportPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportLinkAltDataColorLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportLinkDataColorLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportLinkRegColorLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportAltDataLineLabel2)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportDataLineLabel2)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportPageTextLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportAltDataLineLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportDataLineLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportLgDivLabel)
        Me.BattingReportPageExamplePanel.Controls.Add(Me.BattingReportTitleLineLabel)
        Me.BattingReportPageExamplePanel.Location = New System.Drawing.Point(160, 40)
        Me.BattingReportPageExamplePanel.Name = "BattingReportPageExamplePanel"
        Me.BattingReportPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.BattingReportPageExamplePanel.TabIndex = 43
        '
        'BattingReportLinkAltDataColorLabel
        '
        Me.BattingReportLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.BattingReportLinkAltDataColorLabel.Name = "BattingReportLinkAltDataColorLabel"
        Me.BattingReportLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportLinkAltDataColorLabel.TabIndex = 9
        Me.BattingReportLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'BattingReportLinkDataColorLabel
        '
        Me.BattingReportLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.BattingReportLinkDataColorLabel.Name = "BattingReportLinkDataColorLabel"
        Me.BattingReportLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportLinkDataColorLabel.TabIndex = 8
        Me.BattingReportLinkDataColorLabel.Text = "Link - Data"
        '
        'BattingReportLinkRegColorLabel
        '
        Me.BattingReportLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.BattingReportLinkRegColorLabel.Name = "BattingReportLinkRegColorLabel"
        Me.BattingReportLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportLinkRegColorLabel.TabIndex = 7
        Me.BattingReportLinkRegColorLabel.Text = "Link - Reg"
        '
        'BattingReportAltDataLineLabel2
        '
        Me.BattingReportAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.BattingReportAltDataLineLabel2.Name = "BattingReportAltDataLineLabel2"
        Me.BattingReportAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportAltDataLineLabel2.TabIndex = 6
        Me.BattingReportAltDataLineLabel2.Text = "Alt Data Line"
        '
        'BattingReportDataLineLabel2
        '
        Me.BattingReportDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.BattingReportDataLineLabel2.Name = "BattingReportDataLineLabel2"
        Me.BattingReportDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportDataLineLabel2.TabIndex = 5
        Me.BattingReportDataLineLabel2.Text = "Data Line"
        '
        'BattingReportPageTextLabel
        '
        Me.BattingReportPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.BattingReportPageTextLabel.Name = "BattingReportPageTextLabel"
        Me.BattingReportPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportPageTextLabel.TabIndex = 4
        Me.BattingReportPageTextLabel.Text = "Page Text"
        '
        'BattingReportAltDataLineLabel
        '
        Me.BattingReportAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.BattingReportAltDataLineLabel.Name = "BattingReportAltDataLineLabel"
        Me.BattingReportAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportAltDataLineLabel.TabIndex = 3
        Me.BattingReportAltDataLineLabel.Text = "Alt Data Line"
        '
        'BattingReportDataLineLabel
        '
        Me.BattingReportDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.BattingReportDataLineLabel.Name = "BattingReportDataLineLabel"
        Me.BattingReportDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportDataLineLabel.TabIndex = 2
        Me.BattingReportDataLineLabel.Text = "Data Line"
        '
        'BattingReportLgDivLabel
        '
        Me.BattingReportLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.BattingReportLgDivLabel.Name = "BattingReportLgDivLabel"
        Me.BattingReportLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportLgDivLabel.TabIndex = 1
        Me.BattingReportLgDivLabel.Text = "Lg/Div Line"
        '
        'BattingReportTitleLineLabel
        '
        Me.BattingReportTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.BattingReportTitleLineLabel.Name = "BattingReportTitleLineLabel"
        Me.BattingReportTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingReportTitleLineLabel.TabIndex = 0
        Me.BattingReportTitleLineLabel.Text = "Title Line"
        '
        'BattingReportAltDataLineTextColorPanel
        '
        Me.BattingReportAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.BattingReportAltDataLineTextColorPanel.Name = "BattingReportAltDataLineTextColorPanel"
        Me.BattingReportAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportAltDataLineTextColorPanel.TabIndex = 42
        '
        'BattingReportAltDataLineBackColorPanel
        '
        Me.BattingReportAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.BattingReportAltDataLineBackColorPanel.Name = "BattingReportAltDataLineBackColorPanel"
        Me.BattingReportAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportAltDataLineBackColorPanel.TabIndex = 41
        '
        'BattingReportDataLineTextColorPanel
        '
        Me.BattingReportDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.BattingReportDataLineTextColorPanel.Name = "BattingReportDataLineTextColorPanel"
        Me.BattingReportDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportDataLineTextColorPanel.TabIndex = 40
        '
        'BattingReportDataLineBackColorPanel
        '
        Me.BattingReportDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.BattingReportDataLineBackColorPanel.Name = "BattingReportDataLineBackColorPanel"
        Me.BattingReportDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportDataLineBackColorPanel.TabIndex = 39
        '
        'BattingReportPageColorPanel
        '
        Me.BattingReportPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.BattingReportPageColorPanel.Name = "BattingReportPageColorPanel"
        Me.BattingReportPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportPageColorPanel.TabIndex = 38
        '
        'BattingReportLgDivTextColorPanel
        '
        Me.BattingReportLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.BattingReportLgDivTextColorPanel.Name = "BattingReportLgDivTextColorPanel"
        Me.BattingReportLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportLgDivTextColorPanel.TabIndex = 37
        '
        'BattingReportLgDivBackColorPanel
        '
        Me.BattingReportLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.BattingReportLgDivBackColorPanel.Name = "BattingReportLgDivBackColorPanel"
        Me.BattingReportLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportLgDivBackColorPanel.TabIndex = 36
        '
        'BattingReportTitleTextColorPanel
        '
        Me.BattingReportTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.BattingReportTitleTextColorPanel.Name = "BattingReportTitleTextColorPanel"
        Me.BattingReportTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportTitleTextColorPanel.TabIndex = 35
        '
        'BattingReportTitleBackColorPanel
        '
        Me.BattingReportTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingReportTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingReportTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.BattingReportTitleBackColorPanel.Name = "BattingReportTitleBackColorPanel"
        Me.BattingReportTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingReportTitleBackColorPanel.TabIndex = 34
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(16, 184)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 16)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "Alt Data Line Text"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(16, 168)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 16)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "Alt Data Line Back"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(16, 152)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 16)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "Data Line Text"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(16, 136)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 16)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Data Line Back"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 120)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 16)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "Lg/Div Text"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(16, 104)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 16)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "Lg/Div Background"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 88)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 16)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "Title Text"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 16)
        Me.Label45.TabIndex = 25
        Me.Label45.Text = "Title Background"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(16, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(248, 16)
        Me.Label46.TabIndex = 24
        Me.Label46.Text = "Batting Report"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(100, 16)
        Me.Label47.TabIndex = 29
        Me.Label47.Text = "Page Background"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetPitchingReportButton
        '
        Me.ResetPitchingReportButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetPitchingReportButton.Name = "ResetPitchingReportButton"
        Me.ResetPitchingReportButton.Size = New System.Drawing.Size(248, 24)
        Me.ResetPitchingReportButton.TabIndex = 48
        Me.ResetPitchingReportButton.Text = "Reset Pitching Report Colors To Default"
        '
        'PitchingReportLinkColorPanel
        '
        Me.PitchingReportLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.PitchingReportLinkColorPanel.Name = "PitchingReportLinkColorPanel"
        Me.PitchingReportLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportLinkColorPanel.TabIndex = 47
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(16, 200)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 16)
        Me.Label48.TabIndex = 46
        Me.Label48.Text = "Hyperlink"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PitchingReportPageTextColorPanel
        '
        Me.PitchingReportPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.PitchingReportPageTextColorPanel.Name = "PitchingReportPageTextColorPanel"
        Me.PitchingReportPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportPageTextColorPanel.TabIndex = 45
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 16)
        Me.Label49.TabIndex = 44
        Me.Label49.Text = "Page Text"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PitchingReportPageExamplePanel
        '
        Me.PitchingReportPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportLinkAltDataColorLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportLinkDataColorLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportLinkRegColorLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportAltDataLineLabel2)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportDataLineLabel2)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportPageTextLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportAltDataLineLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportDataLineLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportLgDivLabel)
        Me.PitchingReportPageExamplePanel.Controls.Add(Me.PitchingReportTitleLineLabel)
        Me.PitchingReportPageExamplePanel.Location = New System.Drawing.Point(160, 40)
        Me.PitchingReportPageExamplePanel.Name = "PitchingReportPageExamplePanel"
        Me.PitchingReportPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.PitchingReportPageExamplePanel.TabIndex = 43
        '
        'PitchingReportLinkAltDataColorLabel
        '
        Me.PitchingReportLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.PitchingReportLinkAltDataColorLabel.Name = "PitchingReportLinkAltDataColorLabel"
        Me.PitchingReportLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportLinkAltDataColorLabel.TabIndex = 9
        Me.PitchingReportLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'PitchingReportLinkDataColorLabel
        '
        Me.PitchingReportLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.PitchingReportLinkDataColorLabel.Name = "PitchingReportLinkDataColorLabel"
        Me.PitchingReportLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportLinkDataColorLabel.TabIndex = 8
        Me.PitchingReportLinkDataColorLabel.Text = "Link - Data"
        '
        'PitchingReportLinkRegColorLabel
        '
        Me.PitchingReportLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.PitchingReportLinkRegColorLabel.Name = "PitchingReportLinkRegColorLabel"
        Me.PitchingReportLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportLinkRegColorLabel.TabIndex = 7
        Me.PitchingReportLinkRegColorLabel.Text = "Link - Reg"
        '
        'PitchingReportAltDataLineLabel2
        '
        Me.PitchingReportAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.PitchingReportAltDataLineLabel2.Name = "PitchingReportAltDataLineLabel2"
        Me.PitchingReportAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportAltDataLineLabel2.TabIndex = 6
        Me.PitchingReportAltDataLineLabel2.Text = "Alt Data Line"
        '
        'PitchingReportDataLineLabel2
        '
        Me.PitchingReportDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.PitchingReportDataLineLabel2.Name = "PitchingReportDataLineLabel2"
        Me.PitchingReportDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportDataLineLabel2.TabIndex = 5
        Me.PitchingReportDataLineLabel2.Text = "Data Line"
        '
        'PitchingReportPageTextLabel
        '
        Me.PitchingReportPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.PitchingReportPageTextLabel.Name = "PitchingReportPageTextLabel"
        Me.PitchingReportPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportPageTextLabel.TabIndex = 4
        Me.PitchingReportPageTextLabel.Text = "Page Text"
        '
        'PitchingReportAltDataLineLabel
        '
        Me.PitchingReportAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.PitchingReportAltDataLineLabel.Name = "PitchingReportAltDataLineLabel"
        Me.PitchingReportAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportAltDataLineLabel.TabIndex = 3
        Me.PitchingReportAltDataLineLabel.Text = "Alt Data Line"
        '
        'PitchingReportDataLineLabel
        '
        Me.PitchingReportDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.PitchingReportDataLineLabel.Name = "PitchingReportDataLineLabel"
        Me.PitchingReportDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportDataLineLabel.TabIndex = 2
        Me.PitchingReportDataLineLabel.Text = "Data Line"
        '
        'PitchingReportLgDivLabel
        '
        Me.PitchingReportLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.PitchingReportLgDivLabel.Name = "PitchingReportLgDivLabel"
        Me.PitchingReportLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportLgDivLabel.TabIndex = 1
        Me.PitchingReportLgDivLabel.Text = "Lg/Div Line"
        '
        'PitchingReportTitleLineLabel
        '
        Me.PitchingReportTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.PitchingReportTitleLineLabel.Name = "PitchingReportTitleLineLabel"
        Me.PitchingReportTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingReportTitleLineLabel.TabIndex = 0
        Me.PitchingReportTitleLineLabel.Text = "Title Line"
        '
        'PitchingReportAltDataLineTextColorPanel
        '
        Me.PitchingReportAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.PitchingReportAltDataLineTextColorPanel.Name = "PitchingReportAltDataLineTextColorPanel"
        Me.PitchingReportAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportAltDataLineTextColorPanel.TabIndex = 42
        '
        'PitchingReportAltDataLineBackColorPanel
        '
        Me.PitchingReportAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.PitchingReportAltDataLineBackColorPanel.Name = "PitchingReportAltDataLineBackColorPanel"
        Me.PitchingReportAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportAltDataLineBackColorPanel.TabIndex = 41
        '
        'PitchingReportDataLineTextColorPanel
        '
        Me.PitchingReportDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.PitchingReportDataLineTextColorPanel.Name = "PitchingReportDataLineTextColorPanel"
        Me.PitchingReportDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportDataLineTextColorPanel.TabIndex = 40
        '
        'PitchingReportDataLineBackColorPanel
        '
        Me.PitchingReportDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.PitchingReportDataLineBackColorPanel.Name = "PitchingReportDataLineBackColorPanel"
        Me.PitchingReportDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportDataLineBackColorPanel.TabIndex = 39
        '
        'PitchingReportPageColorPanel
        '
        Me.PitchingReportPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.PitchingReportPageColorPanel.Name = "PitchingReportPageColorPanel"
        Me.PitchingReportPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportPageColorPanel.TabIndex = 38
        '
        'PitchingReportLgDivTextColorPanel
        '
        Me.PitchingReportLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.PitchingReportLgDivTextColorPanel.Name = "PitchingReportLgDivTextColorPanel"
        Me.PitchingReportLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportLgDivTextColorPanel.TabIndex = 37
        '
        'PitchingReportLgDivBackColorPanel
        '
        Me.PitchingReportLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.PitchingReportLgDivBackColorPanel.Name = "PitchingReportLgDivBackColorPanel"
        Me.PitchingReportLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportLgDivBackColorPanel.TabIndex = 36
        '
        'PitchingReportTitleTextColorPanel
        '
        Me.PitchingReportTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.PitchingReportTitleTextColorPanel.Name = "PitchingReportTitleTextColorPanel"
        Me.PitchingReportTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportTitleTextColorPanel.TabIndex = 35
        '
        'PitchingReportTitleBackColorPanel
        '
        Me.PitchingReportTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingReportTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingReportTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.PitchingReportTitleBackColorPanel.Name = "PitchingReportTitleBackColorPanel"
        Me.PitchingReportTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingReportTitleBackColorPanel.TabIndex = 34
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(16, 184)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 16)
        Me.Label50.TabIndex = 33
        Me.Label50.Text = "Alt Data Line Text"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(16, 168)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(100, 16)
        Me.Label51.TabIndex = 32
        Me.Label51.Text = "Alt Data Line Back"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(16, 152)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 16)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "Data Line Text"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(16, 136)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(100, 16)
        Me.Label53.TabIndex = 30
        Me.Label53.Text = "Data Line Back"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(16, 120)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 16)
        Me.Label54.TabIndex = 28
        Me.Label54.Text = "Lg/Div Text"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(16, 104)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 16)
        Me.Label55.TabIndex = 27
        Me.Label55.Text = "Lg/Div Background"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(16, 88)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(100, 16)
        Me.Label56.TabIndex = 26
        Me.Label56.Text = "Title Text"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(16, 72)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(100, 16)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "Title Background"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(16, 16)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(248, 16)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "Pitching Report"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(16, 40)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 16)
        Me.Label59.TabIndex = 29
        Me.Label59.Text = "Page Background"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetFieldingReportButton
        '
        Me.ResetFieldingReportButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetFieldingReportButton.Name = "ResetFieldingReportButton"
        Me.ResetFieldingReportButton.Size = New System.Drawing.Size(248, 24)
        Me.ResetFieldingReportButton.TabIndex = 48
        Me.ResetFieldingReportButton.Text = "Reset Fielding Report Colors To Default"
        '
        'FieldingReportLinkColorPanel
        '
        Me.FieldingReportLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.FieldingReportLinkColorPanel.Name = "FieldingReportLinkColorPanel"
        Me.FieldingReportLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportLinkColorPanel.TabIndex = 47
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(16, 200)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 16)
        Me.Label60.TabIndex = 46
        Me.Label60.Text = "Hyperlink"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FieldingReportPageTextColorPanel
        '
        Me.FieldingReportPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.FieldingReportPageTextColorPanel.Name = "FieldingReportPageTextColorPanel"
        Me.FieldingReportPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportPageTextColorPanel.TabIndex = 45
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(16, 56)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(100, 16)
        Me.Label61.TabIndex = 44
        Me.Label61.Text = "Page Text"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FieldingReportPageExamplePanel
        '
        Me.FieldingReportPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportLinkAltDataColorLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportLinkDataColorLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportLinkRegColorLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportAltDataLineLabel2)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportDataLineLabel2)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportPageTextLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportAltDataLineLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportDataLineLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportLgDivLabel)
        Me.FieldingReportPageExamplePanel.Controls.Add(Me.FieldingReportTitleLineLabel)
        Me.FieldingReportPageExamplePanel.Location = New System.Drawing.Point(160, 40)
        Me.FieldingReportPageExamplePanel.Name = "FieldingReportPageExamplePanel"
        Me.FieldingReportPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.FieldingReportPageExamplePanel.TabIndex = 43
        '
        'FieldingReportLinkAltDataColorLabel
        '
        Me.FieldingReportLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.FieldingReportLinkAltDataColorLabel.Name = "FieldingReportLinkAltDataColorLabel"
        Me.FieldingReportLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportLinkAltDataColorLabel.TabIndex = 9
        Me.FieldingReportLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'FieldingReportLinkDataColorLabel
        '
        Me.FieldingReportLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.FieldingReportLinkDataColorLabel.Name = "FieldingReportLinkDataColorLabel"
        Me.FieldingReportLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportLinkDataColorLabel.TabIndex = 8
        Me.FieldingReportLinkDataColorLabel.Text = "Link - Data"
        '
        'FieldingReportLinkRegColorLabel
        '
        Me.FieldingReportLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.FieldingReportLinkRegColorLabel.Name = "FieldingReportLinkRegColorLabel"
        Me.FieldingReportLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportLinkRegColorLabel.TabIndex = 7
        Me.FieldingReportLinkRegColorLabel.Text = "Link - Reg"
        '
        'FieldingReportAltDataLineLabel2
        '
        Me.FieldingReportAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.FieldingReportAltDataLineLabel2.Name = "FieldingReportAltDataLineLabel2"
        Me.FieldingReportAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportAltDataLineLabel2.TabIndex = 6
        Me.FieldingReportAltDataLineLabel2.Text = "Alt Data Line"
        '
        'FieldingReportDataLineLabel2
        '
        Me.FieldingReportDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.FieldingReportDataLineLabel2.Name = "FieldingReportDataLineLabel2"
        Me.FieldingReportDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportDataLineLabel2.TabIndex = 5
        Me.FieldingReportDataLineLabel2.Text = "Data Line"
        '
        'FieldingReportPageTextLabel
        '
        Me.FieldingReportPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.FieldingReportPageTextLabel.Name = "FieldingReportPageTextLabel"
        Me.FieldingReportPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportPageTextLabel.TabIndex = 4
        Me.FieldingReportPageTextLabel.Text = "Page Text"
        '
        'FieldingReportAltDataLineLabel
        '
        Me.FieldingReportAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.FieldingReportAltDataLineLabel.Name = "FieldingReportAltDataLineLabel"
        Me.FieldingReportAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportAltDataLineLabel.TabIndex = 3
        Me.FieldingReportAltDataLineLabel.Text = "Alt Data Line"
        '
        'FieldingReportDataLineLabel
        '
        Me.FieldingReportDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.FieldingReportDataLineLabel.Name = "FieldingReportDataLineLabel"
        Me.FieldingReportDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportDataLineLabel.TabIndex = 2
        Me.FieldingReportDataLineLabel.Text = "Data Line"
        '
        'FieldingReportLgDivLabel
        '
        Me.FieldingReportLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.FieldingReportLgDivLabel.Name = "FieldingReportLgDivLabel"
        Me.FieldingReportLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportLgDivLabel.TabIndex = 1
        Me.FieldingReportLgDivLabel.Text = "Lg/Div Line"
        '
        'FieldingReportTitleLineLabel
        '
        Me.FieldingReportTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.FieldingReportTitleLineLabel.Name = "FieldingReportTitleLineLabel"
        Me.FieldingReportTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.FieldingReportTitleLineLabel.TabIndex = 0
        Me.FieldingReportTitleLineLabel.Text = "Title Line"
        '
        'FieldingReportAltDataLineTextColorPanel
        '
        Me.FieldingReportAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.FieldingReportAltDataLineTextColorPanel.Name = "FieldingReportAltDataLineTextColorPanel"
        Me.FieldingReportAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportAltDataLineTextColorPanel.TabIndex = 42
        '
        'FieldingReportAltDataLineBackColorPanel
        '
        Me.FieldingReportAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.FieldingReportAltDataLineBackColorPanel.Name = "FieldingReportAltDataLineBackColorPanel"
        Me.FieldingReportAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportAltDataLineBackColorPanel.TabIndex = 41
        '
        'FieldingReportDataLineTextColorPanel
        '
        Me.FieldingReportDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.FieldingReportDataLineTextColorPanel.Name = "FieldingReportDataLineTextColorPanel"
        Me.FieldingReportDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportDataLineTextColorPanel.TabIndex = 40
        '
        'FieldingReportDataLineBackColorPanel
        '
        Me.FieldingReportDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.FieldingReportDataLineBackColorPanel.Name = "FieldingReportDataLineBackColorPanel"
        Me.FieldingReportDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportDataLineBackColorPanel.TabIndex = 39
        '
        'FieldingReportPageColorPanel
        '
        Me.FieldingReportPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.FieldingReportPageColorPanel.Name = "FieldingReportPageColorPanel"
        Me.FieldingReportPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportPageColorPanel.TabIndex = 38
        '
        'FieldingReportLgDivTextColorPanel
        '
        Me.FieldingReportLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.FieldingReportLgDivTextColorPanel.Name = "FieldingReportLgDivTextColorPanel"
        Me.FieldingReportLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportLgDivTextColorPanel.TabIndex = 37
        '
        'FieldingReportLgDivBackColorPanel
        '
        Me.FieldingReportLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.FieldingReportLgDivBackColorPanel.Name = "FieldingReportLgDivBackColorPanel"
        Me.FieldingReportLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportLgDivBackColorPanel.TabIndex = 36
        '
        'FieldingReportTitleTextColorPanel
        '
        Me.FieldingReportTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.FieldingReportTitleTextColorPanel.Name = "FieldingReportTitleTextColorPanel"
        Me.FieldingReportTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportTitleTextColorPanel.TabIndex = 35
        '
        'FieldingReportTitleBackColorPanel
        '
        Me.FieldingReportTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FieldingReportTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FieldingReportTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.FieldingReportTitleBackColorPanel.Name = "FieldingReportTitleBackColorPanel"
        Me.FieldingReportTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.FieldingReportTitleBackColorPanel.TabIndex = 34
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(16, 184)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 16)
        Me.Label62.TabIndex = 33
        Me.Label62.Text = "Alt Data Line Text"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(16, 168)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 16)
        Me.Label63.TabIndex = 32
        Me.Label63.Text = "Alt Data Line Back"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(16, 152)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(100, 16)
        Me.Label64.TabIndex = 31
        Me.Label64.Text = "Data Line Text"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(16, 136)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 16)
        Me.Label65.TabIndex = 30
        Me.Label65.Text = "Data Line Back"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(16, 120)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(100, 16)
        Me.Label66.TabIndex = 28
        Me.Label66.Text = "Lg/Div Text"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(16, 104)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(100, 16)
        Me.Label67.TabIndex = 27
        Me.Label67.Text = "Lg/Div Background"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(16, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(100, 16)
        Me.Label68.TabIndex = 26
        Me.Label68.Text = "Title Text"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(16, 72)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(100, 16)
        Me.Label69.TabIndex = 25
        Me.Label69.Text = "Title Background"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(16, 16)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(248, 16)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "Fielding Report"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(16, 40)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 16)
        Me.Label71.TabIndex = 29
        Me.Label71.Text = "Page Background"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetBattingLeadersReportButton
        '
        Me.ResetBattingLeadersReportButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetBattingLeadersReportButton.Name = "ResetBattingLeadersReportButton"
        Me.ResetBattingLeadersReportButton.Size = New System.Drawing.Size(272, 24)
        Me.ResetBattingLeadersReportButton.TabIndex = 48
        Me.ResetBattingLeadersReportButton.Text = "Reset Batting Leaders Report Colors To Default"
        '
        'BattingLeadersReportLinkColorPanel
        '
        Me.BattingLeadersReportLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.BattingLeadersReportLinkColorPanel.Name = "BattingLeadersReportLinkColorPanel"
        Me.BattingLeadersReportLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportLinkColorPanel.TabIndex = 47
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 200)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 16)
        Me.Label72.TabIndex = 46
        Me.Label72.Text = "Hyperlink"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BattingLeadersReportPageTextColorPanel
        '
        Me.BattingLeadersReportPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.BattingLeadersReportPageTextColorPanel.Name = "BattingLeadersReportPageTextColorPanel"
        Me.BattingLeadersReportPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportPageTextColorPanel.TabIndex = 45
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(16, 56)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(100, 16)
        Me.Label73.TabIndex = 44
        Me.Label73.Text = "Page Text"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BattingLeadersReportPageExamplePanel
        '
        Me.BattingLeadersReportPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportLinkAltDataColorLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportLinkDataColorLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportLinkRegColorLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportAltDataLineLabel2)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportDataLineLabel2)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportPageTextLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportAltDataLineLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportDataLineLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportLgDivLabel)
        Me.BattingLeadersReportPageExamplePanel.Controls.Add(Me.BattingLeadersReportTitleLineLabel)
        Me.BattingLeadersReportPageExamplePanel.Location = New System.Drawing.Point(184, 40)
        Me.BattingLeadersReportPageExamplePanel.Name = "BattingLeadersReportPageExamplePanel"
        Me.BattingLeadersReportPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.BattingLeadersReportPageExamplePanel.TabIndex = 43
        '
        'BattingLeadersReportLinkAltDataColorLabel
        '
        Me.BattingLeadersReportLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.BattingLeadersReportLinkAltDataColorLabel.Name = "BattingLeadersReportLinkAltDataColorLabel"
        Me.BattingLeadersReportLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportLinkAltDataColorLabel.TabIndex = 9
        Me.BattingLeadersReportLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'BattingLeadersReportLinkDataColorLabel
        '
        Me.BattingLeadersReportLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.BattingLeadersReportLinkDataColorLabel.Name = "BattingLeadersReportLinkDataColorLabel"
        Me.BattingLeadersReportLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportLinkDataColorLabel.TabIndex = 8
        Me.BattingLeadersReportLinkDataColorLabel.Text = "Link - Data"
        '
        'BattingLeadersReportLinkRegColorLabel
        '
        Me.BattingLeadersReportLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.BattingLeadersReportLinkRegColorLabel.Name = "BattingLeadersReportLinkRegColorLabel"
        Me.BattingLeadersReportLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportLinkRegColorLabel.TabIndex = 7
        Me.BattingLeadersReportLinkRegColorLabel.Text = "Link - Reg"
        '
        'BattingLeadersReportAltDataLineLabel2
        '
        Me.BattingLeadersReportAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.BattingLeadersReportAltDataLineLabel2.Name = "BattingLeadersReportAltDataLineLabel2"
        Me.BattingLeadersReportAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportAltDataLineLabel2.TabIndex = 6
        Me.BattingLeadersReportAltDataLineLabel2.Text = "Alt Data Line"
        '
        'BattingLeadersReportDataLineLabel2
        '
        Me.BattingLeadersReportDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.BattingLeadersReportDataLineLabel2.Name = "BattingLeadersReportDataLineLabel2"
        Me.BattingLeadersReportDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportDataLineLabel2.TabIndex = 5
        Me.BattingLeadersReportDataLineLabel2.Text = "Data Line"
        '
        'BattingLeadersReportPageTextLabel
        '
        Me.BattingLeadersReportPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.BattingLeadersReportPageTextLabel.Name = "BattingLeadersReportPageTextLabel"
        Me.BattingLeadersReportPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportPageTextLabel.TabIndex = 4
        Me.BattingLeadersReportPageTextLabel.Text = "Page Text"
        '
        'BattingLeadersReportAltDataLineLabel
        '
        Me.BattingLeadersReportAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.BattingLeadersReportAltDataLineLabel.Name = "BattingLeadersReportAltDataLineLabel"
        Me.BattingLeadersReportAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportAltDataLineLabel.TabIndex = 3
        Me.BattingLeadersReportAltDataLineLabel.Text = "Alt Data Line"
        '
        'BattingLeadersReportDataLineLabel
        '
        Me.BattingLeadersReportDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.BattingLeadersReportDataLineLabel.Name = "BattingLeadersReportDataLineLabel"
        Me.BattingLeadersReportDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportDataLineLabel.TabIndex = 2
        Me.BattingLeadersReportDataLineLabel.Text = "Data Line"
        '
        'BattingLeadersReportLgDivLabel
        '
        Me.BattingLeadersReportLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.BattingLeadersReportLgDivLabel.Name = "BattingLeadersReportLgDivLabel"
        Me.BattingLeadersReportLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportLgDivLabel.TabIndex = 1
        Me.BattingLeadersReportLgDivLabel.Text = "Lg/Div Line"
        '
        'BattingLeadersReportTitleLineLabel
        '
        Me.BattingLeadersReportTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.BattingLeadersReportTitleLineLabel.Name = "BattingLeadersReportTitleLineLabel"
        Me.BattingLeadersReportTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.BattingLeadersReportTitleLineLabel.TabIndex = 0
        Me.BattingLeadersReportTitleLineLabel.Text = "Title Line"
        '
        'BattingLeadersReportAltDataLineTextColorPanel
        '
        Me.BattingLeadersReportAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.BattingLeadersReportAltDataLineTextColorPanel.Name = "BattingLeadersReportAltDataLineTextColorPanel"
        Me.BattingLeadersReportAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportAltDataLineTextColorPanel.TabIndex = 42
        '
        'BattingLeadersReportAltDataLineBackColorPanel
        '
        Me.BattingLeadersReportAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.BattingLeadersReportAltDataLineBackColorPanel.Name = "BattingLeadersReportAltDataLineBackColorPanel"
        Me.BattingLeadersReportAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportAltDataLineBackColorPanel.TabIndex = 41
        '
        'BattingLeadersReportDataLineTextColorPanel
        '
        Me.BattingLeadersReportDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.BattingLeadersReportDataLineTextColorPanel.Name = "BattingLeadersReportDataLineTextColorPanel"
        Me.BattingLeadersReportDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportDataLineTextColorPanel.TabIndex = 40
        '
        'BattingLeadersReportDataLineBackColorPanel
        '
        Me.BattingLeadersReportDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.BattingLeadersReportDataLineBackColorPanel.Name = "BattingLeadersReportDataLineBackColorPanel"
        Me.BattingLeadersReportDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportDataLineBackColorPanel.TabIndex = 39
        '
        'BattingLeadersReportPageColorPanel
        '
        Me.BattingLeadersReportPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.BattingLeadersReportPageColorPanel.Name = "BattingLeadersReportPageColorPanel"
        Me.BattingLeadersReportPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportPageColorPanel.TabIndex = 38
        '
        'BattingLeadersReportLgDivTextColorPanel
        '
        Me.BattingLeadersReportLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.BattingLeadersReportLgDivTextColorPanel.Name = "BattingLeadersReportLgDivTextColorPanel"
        Me.BattingLeadersReportLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportLgDivTextColorPanel.TabIndex = 37
        '
        'BattingLeadersReportLgDivBackColorPanel
        '
        Me.BattingLeadersReportLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.BattingLeadersReportLgDivBackColorPanel.Name = "BattingLeadersReportLgDivBackColorPanel"
        Me.BattingLeadersReportLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportLgDivBackColorPanel.TabIndex = 36
        '
        'BattingLeadersReportTitleTextColorPanel
        '
        Me.BattingLeadersReportTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.BattingLeadersReportTitleTextColorPanel.Name = "BattingLeadersReportTitleTextColorPanel"
        Me.BattingLeadersReportTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportTitleTextColorPanel.TabIndex = 35
        '
        'BattingLeadersReportTitleBackColorPanel
        '
        Me.BattingLeadersReportTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BattingLeadersReportTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BattingLeadersReportTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.BattingLeadersReportTitleBackColorPanel.Name = "BattingLeadersReportTitleBackColorPanel"
        Me.BattingLeadersReportTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.BattingLeadersReportTitleBackColorPanel.TabIndex = 34
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(16, 184)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(100, 16)
        Me.Label74.TabIndex = 33
        Me.Label74.Text = "Alt Data Line Text"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(16, 168)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(100, 16)
        Me.Label75.TabIndex = 32
        Me.Label75.Text = "Alt Data Line Back"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(16, 152)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(100, 16)
        Me.Label76.TabIndex = 31
        Me.Label76.Text = "Data Line Text"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(16, 136)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(100, 16)
        Me.Label77.TabIndex = 30
        Me.Label77.Text = "Data Line Back"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(16, 120)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(100, 16)
        Me.Label78.TabIndex = 28
        Me.Label78.Text = "Lg/Div Text"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(16, 104)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(100, 16)
        Me.Label79.TabIndex = 27
        Me.Label79.Text = "Lg/Div Background"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(16, 88)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(100, 16)
        Me.Label80.TabIndex = 26
        Me.Label80.Text = "Title Text"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(16, 72)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(100, 16)
        Me.Label81.TabIndex = 25
        Me.Label81.Text = "Title Background"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(16, 16)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(272, 16)
        Me.Label82.TabIndex = 24
        Me.Label82.Text = "Batting Leaders Report"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(16, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(100, 16)
        Me.Label83.TabIndex = 29
        Me.Label83.Text = "Page Background"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ResetPitchingLeadersReportButton
        '
        Me.ResetPitchingLeadersReportButton.Location = New System.Drawing.Point(16, 224)
        Me.ResetPitchingLeadersReportButton.Name = "ResetPitchingLeadersReportButton"
        Me.ResetPitchingLeadersReportButton.Size = New System.Drawing.Size(272, 24)
        Me.ResetPitchingLeadersReportButton.TabIndex = 48
        Me.ResetPitchingLeadersReportButton.Text = "Reset Pitching Leaders Report Colors To Default"
        '
        'PitchingLeadersReportLinkColorPanel
        '
        Me.PitchingLeadersReportLinkColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportLinkColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportLinkColorPanel.Location = New System.Drawing.Point(128, 200)
        Me.PitchingLeadersReportLinkColorPanel.Name = "PitchingLeadersReportLinkColorPanel"
        Me.PitchingLeadersReportLinkColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportLinkColorPanel.TabIndex = 47
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(16, 200)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(100, 16)
        Me.Label84.TabIndex = 46
        Me.Label84.Text = "Hyperlink"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PitchingLeadersReportPageTextColorPanel
        '
        Me.PitchingLeadersReportPageTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportPageTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportPageTextColorPanel.Location = New System.Drawing.Point(128, 56)
        Me.PitchingLeadersReportPageTextColorPanel.Name = "PitchingLeadersReportPageTextColorPanel"
        Me.PitchingLeadersReportPageTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportPageTextColorPanel.TabIndex = 45
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(16, 56)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(100, 16)
        Me.Label85.TabIndex = 44
        Me.Label85.Text = "Page Text"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PitchingLeadersReportPageExamplePanel
        '
        Me.PitchingLeadersReportPageExamplePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportLinkAltDataColorLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportLinkDataColorLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportLinkRegColorLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportAltDataLineLabel2)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportDataLineLabel2)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportPageTextLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportAltDataLineLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportDataLineLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportLgDivLabel)
        Me.PitchingLeadersReportPageExamplePanel.Controls.Add(Me.PitchingLeadersReportTitleLineLabel)
        Me.PitchingLeadersReportPageExamplePanel.Location = New System.Drawing.Point(184, 40)
        Me.PitchingLeadersReportPageExamplePanel.Name = "PitchingLeadersReportPageExamplePanel"
        Me.PitchingLeadersReportPageExamplePanel.Size = New System.Drawing.Size(104, 176)
        Me.PitchingLeadersReportPageExamplePanel.TabIndex = 43
        '
        'PitchingLeadersReportLinkAltDataColorLabel
        '
        Me.PitchingLeadersReportLinkAltDataColorLabel.Location = New System.Drawing.Point(-1, 160)
        Me.PitchingLeadersReportLinkAltDataColorLabel.Name = "PitchingLeadersReportLinkAltDataColorLabel"
        Me.PitchingLeadersReportLinkAltDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportLinkAltDataColorLabel.TabIndex = 9
        Me.PitchingLeadersReportLinkAltDataColorLabel.Text = "Link - Alt"
        '
        'PitchingLeadersReportLinkDataColorLabel
        '
        Me.PitchingLeadersReportLinkDataColorLabel.Location = New System.Drawing.Point(0, 144)
        Me.PitchingLeadersReportLinkDataColorLabel.Name = "PitchingLeadersReportLinkDataColorLabel"
        Me.PitchingLeadersReportLinkDataColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportLinkDataColorLabel.TabIndex = 8
        Me.PitchingLeadersReportLinkDataColorLabel.Text = "Link - Data"
        '
        'PitchingLeadersReportLinkRegColorLabel
        '
        Me.PitchingLeadersReportLinkRegColorLabel.Location = New System.Drawing.Point(0, 128)
        Me.PitchingLeadersReportLinkRegColorLabel.Name = "PitchingLeadersReportLinkRegColorLabel"
        Me.PitchingLeadersReportLinkRegColorLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportLinkRegColorLabel.TabIndex = 7
        Me.PitchingLeadersReportLinkRegColorLabel.Text = "Link - Reg"
        '
        'PitchingLeadersReportAltDataLineLabel2
        '
        Me.PitchingLeadersReportAltDataLineLabel2.Location = New System.Drawing.Point(0, 104)
        Me.PitchingLeadersReportAltDataLineLabel2.Name = "PitchingLeadersReportAltDataLineLabel2"
        Me.PitchingLeadersReportAltDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportAltDataLineLabel2.TabIndex = 6
        Me.PitchingLeadersReportAltDataLineLabel2.Text = "Alt Data Line"
        '
        'PitchingLeadersReportDataLineLabel2
        '
        Me.PitchingLeadersReportDataLineLabel2.Location = New System.Drawing.Point(0, 88)
        Me.PitchingLeadersReportDataLineLabel2.Name = "PitchingLeadersReportDataLineLabel2"
        Me.PitchingLeadersReportDataLineLabel2.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportDataLineLabel2.TabIndex = 5
        Me.PitchingLeadersReportDataLineLabel2.Text = "Data Line"
        '
        'PitchingLeadersReportPageTextLabel
        '
        Me.PitchingLeadersReportPageTextLabel.Location = New System.Drawing.Point(-1, 0)
        Me.PitchingLeadersReportPageTextLabel.Name = "PitchingLeadersReportPageTextLabel"
        Me.PitchingLeadersReportPageTextLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportPageTextLabel.TabIndex = 4
        Me.PitchingLeadersReportPageTextLabel.Text = "Page Text"
        '
        'PitchingLeadersReportAltDataLineLabel
        '
        Me.PitchingLeadersReportAltDataLineLabel.Location = New System.Drawing.Point(0, 72)
        Me.PitchingLeadersReportAltDataLineLabel.Name = "PitchingLeadersReportAltDataLineLabel"
        Me.PitchingLeadersReportAltDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportAltDataLineLabel.TabIndex = 3
        Me.PitchingLeadersReportAltDataLineLabel.Text = "Alt Data Line"
        '
        'PitchingLeadersReportDataLineLabel
        '
        Me.PitchingLeadersReportDataLineLabel.Location = New System.Drawing.Point(0, 56)
        Me.PitchingLeadersReportDataLineLabel.Name = "PitchingLeadersReportDataLineLabel"
        Me.PitchingLeadersReportDataLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportDataLineLabel.TabIndex = 2
        Me.PitchingLeadersReportDataLineLabel.Text = "Data Line"
        '
        'PitchingLeadersReportLgDivLabel
        '
        Me.PitchingLeadersReportLgDivLabel.Location = New System.Drawing.Point(0, 40)
        Me.PitchingLeadersReportLgDivLabel.Name = "PitchingLeadersReportLgDivLabel"
        Me.PitchingLeadersReportLgDivLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportLgDivLabel.TabIndex = 1
        Me.PitchingLeadersReportLgDivLabel.Text = "Lg/Div Line"
        '
        'PitchingLeadersReportTitleLineLabel
        '
        Me.PitchingLeadersReportTitleLineLabel.Location = New System.Drawing.Point(0, 24)
        Me.PitchingLeadersReportTitleLineLabel.Name = "PitchingLeadersReportTitleLineLabel"
        Me.PitchingLeadersReportTitleLineLabel.Size = New System.Drawing.Size(104, 16)
        Me.PitchingLeadersReportTitleLineLabel.TabIndex = 0
        Me.PitchingLeadersReportTitleLineLabel.Text = "Title Line"
        '
        'PitchingLeadersReportAltDataLineTextColorPanel
        '
        Me.PitchingLeadersReportAltDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportAltDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportAltDataLineTextColorPanel.Location = New System.Drawing.Point(128, 184)
        Me.PitchingLeadersReportAltDataLineTextColorPanel.Name = "PitchingLeadersReportAltDataLineTextColorPanel"
        Me.PitchingLeadersReportAltDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportAltDataLineTextColorPanel.TabIndex = 42
        '
        'PitchingLeadersReportAltDataLineBackColorPanel
        '
        Me.PitchingLeadersReportAltDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportAltDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportAltDataLineBackColorPanel.Location = New System.Drawing.Point(128, 168)
        Me.PitchingLeadersReportAltDataLineBackColorPanel.Name = "PitchingLeadersReportAltDataLineBackColorPanel"
        Me.PitchingLeadersReportAltDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportAltDataLineBackColorPanel.TabIndex = 41
        '
        'PitchingLeadersReportDataLineTextColorPanel
        '
        Me.PitchingLeadersReportDataLineTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportDataLineTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportDataLineTextColorPanel.Location = New System.Drawing.Point(128, 152)
        Me.PitchingLeadersReportDataLineTextColorPanel.Name = "PitchingLeadersReportDataLineTextColorPanel"
        Me.PitchingLeadersReportDataLineTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportDataLineTextColorPanel.TabIndex = 40
        '
        'PitchingLeadersReportDataLineBackColorPanel
        '
        Me.PitchingLeadersReportDataLineBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportDataLineBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportDataLineBackColorPanel.Location = New System.Drawing.Point(128, 136)
        Me.PitchingLeadersReportDataLineBackColorPanel.Name = "PitchingLeadersReportDataLineBackColorPanel"
        Me.PitchingLeadersReportDataLineBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportDataLineBackColorPanel.TabIndex = 39
        '
        'PitchingLeadersReportPageColorPanel
        '
        Me.PitchingLeadersReportPageColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportPageColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportPageColorPanel.Location = New System.Drawing.Point(128, 40)
        Me.PitchingLeadersReportPageColorPanel.Name = "PitchingLeadersReportPageColorPanel"
        Me.PitchingLeadersReportPageColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportPageColorPanel.TabIndex = 38
        '
        'PitchingLeadersReportLgDivTextColorPanel
        '
        Me.PitchingLeadersReportLgDivTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportLgDivTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportLgDivTextColorPanel.Location = New System.Drawing.Point(128, 120)
        Me.PitchingLeadersReportLgDivTextColorPanel.Name = "PitchingLeadersReportLgDivTextColorPanel"
        Me.PitchingLeadersReportLgDivTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportLgDivTextColorPanel.TabIndex = 37
        '
        'PitchingLeadersReportLgDivBackColorPanel
        '
        Me.PitchingLeadersReportLgDivBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportLgDivBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportLgDivBackColorPanel.Location = New System.Drawing.Point(128, 104)
        Me.PitchingLeadersReportLgDivBackColorPanel.Name = "PitchingLeadersReportLgDivBackColorPanel"
        Me.PitchingLeadersReportLgDivBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportLgDivBackColorPanel.TabIndex = 36
        '
        'PitchingLeadersReportTitleTextColorPanel
        '
        Me.PitchingLeadersReportTitleTextColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportTitleTextColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportTitleTextColorPanel.Location = New System.Drawing.Point(128, 88)
        Me.PitchingLeadersReportTitleTextColorPanel.Name = "PitchingLeadersReportTitleTextColorPanel"
        Me.PitchingLeadersReportTitleTextColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportTitleTextColorPanel.TabIndex = 35
        '
        'PitchingLeadersReportTitleBackColorPanel
        '
        Me.PitchingLeadersReportTitleBackColorPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PitchingLeadersReportTitleBackColorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PitchingLeadersReportTitleBackColorPanel.Location = New System.Drawing.Point(128, 72)
        Me.PitchingLeadersReportTitleBackColorPanel.Name = "PitchingLeadersReportTitleBackColorPanel"
        Me.PitchingLeadersReportTitleBackColorPanel.Size = New System.Drawing.Size(16, 16)
        Me.PitchingLeadersReportTitleBackColorPanel.TabIndex = 34
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(16, 184)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(100, 16)
        Me.Label86.TabIndex = 33
        Me.Label86.Text = "Alt Data Line Text"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(16, 168)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(100, 16)
        Me.Label87.TabIndex = 32
        Me.Label87.Text = "Alt Data Line Back"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(16, 152)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(100, 16)
        Me.Label88.TabIndex = 31
        Me.Label88.Text = "Data Line Text"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(16, 136)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(100, 16)
        Me.Label89.TabIndex = 30
        Me.Label89.Text = "Data Line Back"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(16, 120)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(100, 16)
        Me.Label90.TabIndex = 28
        Me.Label90.Text = "Lg/Div Text"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(16, 104)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(100, 16)
        Me.Label91.TabIndex = 27
        Me.Label91.Text = "Lg/Div Background"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(16, 88)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(100, 16)
        Me.Label92.TabIndex = 26
        Me.Label92.Text = "Title Text"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(16, 72)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(100, 16)
        Me.Label93.TabIndex = 25
        Me.Label93.Text = "Title Background"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(16, 16)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(272, 16)
        Me.Label94.TabIndex = 24
        Me.Label94.Text = "Pitching Leaders Report"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(16, 40)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(100, 16)
        Me.Label95.TabIndex = 29
        Me.Label95.Text = "Page Background"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.StandingsPageTab)
        Me.TabControl1.Controls.Add(Me.BattingReportTab)
        Me.TabControl1.Controls.Add(Me.GameReportTab)
        Me.TabControl1.Controls.Add(Me.PitchingReportTab)
        Me.TabControl1.Controls.Add(Me.FieldingReportTab)
        Me.TabControl1.Controls.Add(Me.BattingLeadersReportTab)
        Me.TabControl1.Controls.Add(Me.PitchingLeadersReportTab)
        Me.TabControl1.Location = New System.Drawing.Point(8, 65)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(600, 288)
        Me.TabControl1.TabIndex = 4
        '
        'StandingsPageTab
        '
        Me.StandingsPageTab.Controls.Add(Me.StandingsPageColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsLgDivTextColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsLgDivBackColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsTitleTextColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsTitleBackColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.Label10)
        Me.StandingsPageTab.Controls.Add(Me.Label11)
        Me.StandingsPageTab.Controls.Add(Me.Label7)
        Me.StandingsPageTab.Controls.Add(Me.Label9)
        Me.StandingsPageTab.Controls.Add(Me.Label5)
        Me.StandingsPageTab.Controls.Add(Me.Label6)
        Me.StandingsPageTab.Controls.Add(Me.Label4)
        Me.StandingsPageTab.Controls.Add(Me.Label3)
        Me.StandingsPageTab.Controls.Add(Me.Label2)
        Me.StandingsPageTab.Controls.Add(Me.Label8)
        Me.StandingsPageTab.Controls.Add(Me.ResetStandingsColorsButton)
        Me.StandingsPageTab.Controls.Add(Me.StandingsPageExamplePanel)
        Me.StandingsPageTab.Controls.Add(Me.Label16)
        Me.StandingsPageTab.Controls.Add(Me.StandingsPageTextColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.Label12)
        Me.StandingsPageTab.Controls.Add(Me.StandingsLinkColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsAltDataLineTextColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsAltDataLineBackColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsDataLineTextColorPanel)
        Me.StandingsPageTab.Controls.Add(Me.StandingsDataLineBackColorPanel)
        Me.StandingsPageTab.Location = New System.Drawing.Point(4, 22)
        Me.StandingsPageTab.Name = "StandingsPageTab"
        Me.StandingsPageTab.Size = New System.Drawing.Size(592, 262)
        Me.StandingsPageTab.TabIndex = 0
        Me.StandingsPageTab.Text = "Standings Report"
        '
        'BattingReportTab
        '
        Me.BattingReportTab.Controls.Add(Me.Label42)
        Me.BattingReportTab.Controls.Add(Me.Label43)
        Me.BattingReportTab.Controls.Add(Me.Label44)
        Me.BattingReportTab.Controls.Add(Me.Label45)
        Me.BattingReportTab.Controls.Add(Me.Label46)
        Me.BattingReportTab.Controls.Add(Me.Label47)
        Me.BattingReportTab.Controls.Add(Me.BattingReportTitleTextColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportLgDivBackColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportLgDivTextColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportPageColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportDataLineBackColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportDataLineTextColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportAltDataLineBackColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportAltDataLineTextColorPanel)
        Me.BattingReportTab.Controls.Add(Me.BattingReportPageExamplePanel)
        Me.BattingReportTab.Controls.Add(Me.Label36)
        Me.BattingReportTab.Controls.Add(Me.BattingReportPageTextColorPanel)
        Me.BattingReportTab.Controls.Add(Me.Label37)
        Me.BattingReportTab.Controls.Add(Me.BattingReportLinkColorPanel)
        Me.BattingReportTab.Controls.Add(Me.ResetBattingReportButton)
        Me.BattingReportTab.Controls.Add(Me.BattingReportTitleBackColorPanel)
        Me.BattingReportTab.Controls.Add(Me.Label38)
        Me.BattingReportTab.Controls.Add(Me.Label39)
        Me.BattingReportTab.Controls.Add(Me.Label40)
        Me.BattingReportTab.Controls.Add(Me.Label41)
        Me.BattingReportTab.Location = New System.Drawing.Point(4, 22)
        Me.BattingReportTab.Name = "BattingReportTab"
        Me.BattingReportTab.Size = New System.Drawing.Size(592, 262)
        Me.BattingReportTab.TabIndex = 2
        Me.BattingReportTab.Text = "Batting Report"
        '
        'GameReportTab
        '
        Me.GameReportTab.Controls.Add(Me.Label35)
        Me.GameReportTab.Controls.Add(Me.Label34)
        Me.GameReportTab.Controls.Add(Me.Label33)
        Me.GameReportTab.Controls.Add(Me.Label32)
        Me.GameReportTab.Controls.Add(Me.Label31)
        Me.GameReportTab.Controls.Add(Me.Label30)
        Me.GameReportTab.Controls.Add(Me.GameReportTitleTextColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportLgDivBackColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportLgDivTextColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportPageColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportDataLineBackColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportDataLineTextColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportAltDataLineBackColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportAltDataLineTextColorPanel)
        Me.GameReportTab.Controls.Add(Me.GameReportPageExamplePanel)
        Me.GameReportTab.Controls.Add(Me.Label14)
        Me.GameReportTab.Controls.Add(Me.GameReportPageTextColorPanel)
        Me.GameReportTab.Controls.Add(Me.Label13)
        Me.GameReportTab.Controls.Add(Me.GameReportLinkColorPanel)
        Me.GameReportTab.Controls.Add(Me.ResetGameReportButton)
        Me.GameReportTab.Controls.Add(Me.GameReportTitleBackColorPanel)
        Me.GameReportTab.Controls.Add(Me.Label26)
        Me.GameReportTab.Controls.Add(Me.Label27)
        Me.GameReportTab.Controls.Add(Me.Label28)
        Me.GameReportTab.Controls.Add(Me.Label29)
        Me.GameReportTab.Location = New System.Drawing.Point(4, 22)
        Me.GameReportTab.Name = "GameReportTab"
        Me.GameReportTab.Size = New System.Drawing.Size(592, 262)
        Me.GameReportTab.TabIndex = 1
        Me.GameReportTab.Text = "Game Report"
        '
        'PitchingReportTab
        '
        Me.PitchingReportTab.Controls.Add(Me.Label48)
        Me.PitchingReportTab.Controls.Add(Me.Label49)
        Me.PitchingReportTab.Controls.Add(Me.Label50)
        Me.PitchingReportTab.Controls.Add(Me.Label51)
        Me.PitchingReportTab.Controls.Add(Me.Label52)
        Me.PitchingReportTab.Controls.Add(Me.Label53)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportTitleTextColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportLgDivBackColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportLgDivTextColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportPageColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportDataLineBackColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportDataLineTextColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportAltDataLineBackColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportAltDataLineTextColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportPageExamplePanel)
        Me.PitchingReportTab.Controls.Add(Me.Label54)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportPageTextColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.Label55)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportLinkColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.ResetPitchingReportButton)
        Me.PitchingReportTab.Controls.Add(Me.PitchingReportTitleBackColorPanel)
        Me.PitchingReportTab.Controls.Add(Me.Label56)
        Me.PitchingReportTab.Controls.Add(Me.Label57)
        Me.PitchingReportTab.Controls.Add(Me.Label58)
        Me.PitchingReportTab.Controls.Add(Me.Label59)
        Me.PitchingReportTab.Location = New System.Drawing.Point(4, 22)
        Me.PitchingReportTab.Name = "PitchingReportTab"
        Me.PitchingReportTab.Size = New System.Drawing.Size(592, 262)
        Me.PitchingReportTab.TabIndex = 3
        Me.PitchingReportTab.Text = "Pitching Report"
        '
        'FieldingReportTab
        '
        Me.FieldingReportTab.Controls.Add(Me.Label60)
        Me.FieldingReportTab.Controls.Add(Me.Label61)
        Me.FieldingReportTab.Controls.Add(Me.Label62)
        Me.FieldingReportTab.Controls.Add(Me.Label63)
        Me.FieldingReportTab.Controls.Add(Me.Label64)
        Me.FieldingReportTab.Controls.Add(Me.Label65)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportTitleTextColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportLgDivBackColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportLgDivTextColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportPageColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportDataLineBackColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportDataLineTextColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportAltDataLineBackColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportAltDataLineTextColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportPageExamplePanel)
        Me.FieldingReportTab.Controls.Add(Me.Label66)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportPageTextColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.Label67)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportLinkColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.ResetFieldingReportButton)
        Me.FieldingReportTab.Controls.Add(Me.FieldingReportTitleBackColorPanel)
        Me.FieldingReportTab.Controls.Add(Me.Label68)
        Me.FieldingReportTab.Controls.Add(Me.Label69)
        Me.FieldingReportTab.Controls.Add(Me.Label70)
        Me.FieldingReportTab.Controls.Add(Me.Label71)
        Me.FieldingReportTab.Location = New System.Drawing.Point(4, 22)
        Me.FieldingReportTab.Name = "FieldingReportTab"
        Me.FieldingReportTab.Size = New System.Drawing.Size(592, 262)
        Me.FieldingReportTab.TabIndex = 4
        Me.FieldingReportTab.Text = "Fielding Report"
        '
        'BattingLeadersReportTab
        '
        Me.BattingLeadersReportTab.Controls.Add(Me.Label72)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label73)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label74)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label75)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label76)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label77)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportTitleTextColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportLgDivBackColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportLgDivTextColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportPageColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportDataLineBackColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportDataLineTextColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportAltDataLineBackColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportAltDataLineTextColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportPageExamplePanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label78)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportPageTextColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label79)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportLinkColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.ResetBattingLeadersReportButton)
        Me.BattingLeadersReportTab.Controls.Add(Me.BattingLeadersReportTitleBackColorPanel)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label80)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label81)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label82)
        Me.BattingLeadersReportTab.Controls.Add(Me.Label83)
        Me.BattingLeadersReportTab.Location = New System.Drawing.Point(4, 22)
        Me.BattingLeadersReportTab.Name = "BattingLeadersReportTab"
        Me.BattingLeadersReportTab.Size = New System.Drawing.Size(592, 262)
        Me.BattingLeadersReportTab.TabIndex = 5
        Me.BattingLeadersReportTab.Text = "Batting Leaders Report"
        '
        'PitchingLeadersReportTab
        '
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label84)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label85)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label86)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label87)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label88)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label89)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportTitleTextColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportLgDivBackColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportLgDivTextColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportPageColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportDataLineBackColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportDataLineTextColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportAltDataLineBackColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportAltDataLineTextColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportPageExamplePanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label90)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportPageTextColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label91)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportLinkColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.ResetPitchingLeadersReportButton)
        Me.PitchingLeadersReportTab.Controls.Add(Me.PitchingLeadersReportTitleBackColorPanel)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label92)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label93)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label94)
        Me.PitchingLeadersReportTab.Controls.Add(Me.Label95)
        Me.PitchingLeadersReportTab.Location = New System.Drawing.Point(4, 22)
        Me.PitchingLeadersReportTab.Name = "PitchingLeadersReportTab"
        Me.PitchingLeadersReportTab.Size = New System.Drawing.Size(592, 262)
        Me.PitchingLeadersReportTab.TabIndex = 6
        Me.PitchingLeadersReportTab.Text = "Pitching Leaders Report"
        '
        'LoadedSeasonLabel
        '
        Me.LoadedSeasonLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LoadedSeasonLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadedSeasonLabel.Location = New System.Drawing.Point(0, 0)
        Me.LoadedSeasonLabel.Name = "LoadedSeasonLabel"
        Me.LoadedSeasonLabel.Size = New System.Drawing.Size(620, 26)
        Me.LoadedSeasonLabel.TabIndex = 5
        Me.LoadedSeasonLabel.Text = "Current Season Loaded:  No Season Loaded"
        Me.LoadedSeasonLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CreateWebsiteForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(620, 361)
        Me.Controls.Add(Me.LoadedSeasonLabel)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GenerateButton)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "CreateWebsiteForm"
        Me.ShowInTaskbar = False
        Me.Text = "CreateWebsite"
        Me.StandingsPageExamplePanel.ResumeLayout(False)
        Me.GameReportPageExamplePanel.ResumeLayout(False)
        Me.BattingReportPageExamplePanel.ResumeLayout(False)
        Me.PitchingReportPageExamplePanel.ResumeLayout(False)
        Me.FieldingReportPageExamplePanel.ResumeLayout(False)
        Me.BattingLeadersReportPageExamplePanel.ResumeLayout(False)
        Me.PitchingLeadersReportPageExamplePanel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.StandingsPageTab.ResumeLayout(False)
        Me.BattingReportTab.ResumeLayout(False)
        Me.GameReportTab.ResumeLayout(False)
        Me.PitchingReportTab.ResumeLayout(False)
        Me.FieldingReportTab.ResumeLayout(False)
        Me.BattingLeadersReportTab.ResumeLayout(False)
        Me.PitchingLeadersReportTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
