Partial Public Class CreateDATForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LeagueBox = New System.Windows.Forms.ComboBox
        Me.DivisionBox = New System.Windows.Forms.ComboBox
        Me.TeamBox = New System.Windows.Forms.ComboBox
        Me.SelectLeagueButton = New System.Windows.Forms.Button
        Me.SelectDivisionButton = New System.Windows.Forms.Button
        Me.SelectTeamButton = New System.Windows.Forms.Button
        Me.DataListView = New System.Windows.Forms.ListView
        Me.ScoresRadio = New System.Windows.Forms.RadioButton
        Me.BattingRadio = New System.Windows.Forms.RadioButton
        Me.PitchingRadio = New System.Windows.Forms.RadioButton
        Me.FieldingRadio = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.StarterMaxLabel = New System.Windows.Forms.Label
        Me.StarterTotalLabel = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.StartersList = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.MoveStarterUpButton = New System.Windows.Forms.Button
        Me.MoveStarterDownButton = New System.Windows.Forms.Button
        Me.ReturnStarterButton = New System.Windows.Forms.Button
        Me.UseDHCheck = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.PitcherMaxLabel = New System.Windows.Forms.Label
        Me.PitcherTotalLabel = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PitchersList = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ReturnPitcherButton = New System.Windows.Forms.Button
        Me.MovePitcherUpButton = New System.Windows.Forms.Button
        Me.MovePitcherDownButton = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.MaxBenchLabel = New System.Windows.Forms.Label
        Me.TotalBenchLabel = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.BenchList = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.MoveBenchUpButton = New System.Windows.Forms.Button
        Me.MoveBenchDownButton = New System.Windows.Forms.Button
        Me.ReturnBenchButton = New System.Windows.Forms.Button
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ReserveList = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.MoveReserveUpButton = New System.Windows.Forms.Button
        Me.MoveReserveDownButton = New System.Windows.Forms.Button
        Me.ReturnReserveButton = New System.Windows.Forms.Button
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.NotesBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.YearBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ClearPictureButton = New System.Windows.Forms.Label
        Me.OpenPictureButton = New System.Windows.Forms.Label
        Me.ColorComboBox = New System.Windows.Forms.ComboBox
        Me.TeamDivisionBox = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TeamLeagueBox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.BallparkPicture = New System.Windows.Forms.PictureBox
        Me.OpenParkLabel = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ParkEffectBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DATNameBox = New System.Windows.Forms.TextBox
        Me.DATDisplayBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MakeBatterStarterButton = New System.Windows.Forms.Button
        Me.MakeReservePlayerButton = New System.Windows.Forms.Button
        Me.BenchBatterButton = New System.Windows.Forms.Button
        Me.PlacePitcherButton = New System.Windows.Forms.Button
        Me.AvailablePlayersTab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.AvailableBattersList = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.AvailablePitchersList = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.TeamsListView = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ButtonStart = New System.Windows.Forms.Button
        Me.ProgressLabel = New System.Windows.Forms.Label
        Me.OpenPictureDialog = New System.Windows.Forms.OpenFileDialog
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.BallparkPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.AvailablePlayersTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select League:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Select Division:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Select Team:"
        '
        'LeagueBox
        '
        Me.LeagueBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LeagueBox.Location = New System.Drawing.Point(96, 8)
        Me.LeagueBox.Name = "LeagueBox"
        Me.LeagueBox.Size = New System.Drawing.Size(121, 21)
        Me.LeagueBox.TabIndex = 3
        '
        'DivisionBox
        '
        Me.DivisionBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DivisionBox.Location = New System.Drawing.Point(96, 48)
        Me.DivisionBox.Name = "DivisionBox"
        Me.DivisionBox.Size = New System.Drawing.Size(121, 21)
        Me.DivisionBox.TabIndex = 4
        '
        'TeamBox
        '
        Me.TeamBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TeamBox.Location = New System.Drawing.Point(96, 88)
        Me.TeamBox.Name = "TeamBox"
        Me.TeamBox.Size = New System.Drawing.Size(121, 21)
        Me.TeamBox.TabIndex = 5
        '
        'SelectLeagueButton
        '
        Me.SelectLeagueButton.Location = New System.Drawing.Point(224, 8)
        Me.SelectLeagueButton.Name = "SelectLeagueButton"
        Me.SelectLeagueButton.Size = New System.Drawing.Size(48, 23)
        Me.SelectLeagueButton.TabIndex = 6
        Me.SelectLeagueButton.Text = "Select"
        '
        'SelectDivisionButton
        '
        Me.SelectDivisionButton.Location = New System.Drawing.Point(224, 48)
        Me.SelectDivisionButton.Name = "SelectDivisionButton"
        Me.SelectDivisionButton.Size = New System.Drawing.Size(48, 23)
        Me.SelectDivisionButton.TabIndex = 7
        Me.SelectDivisionButton.Text = "Select"
        '
        'SelectTeamButton
        '
        Me.SelectTeamButton.Location = New System.Drawing.Point(312, 120)
        Me.SelectTeamButton.Name = "SelectTeamButton"
        Me.SelectTeamButton.Size = New System.Drawing.Size(48, 23)
        Me.SelectTeamButton.TabIndex = 8
        Me.SelectTeamButton.Text = "Select"
        '
        'DataListView
        '
        Me.DataListView.FullRowSelect = True
        Me.DataListView.Location = New System.Drawing.Point(0, 147)
        Me.DataListView.MultiSelect = False
        Me.DataListView.Name = "DataListView"
        Me.DataListView.Size = New System.Drawing.Size(576, 288)
        Me.DataListView.TabIndex = 9
        Me.DataListView.UseCompatibleStateImageBehavior = False
        Me.DataListView.View = System.Windows.Forms.View.Details
        '
        'ScoresRadio
        '
        Me.ScoresRadio.Checked = True
        Me.ScoresRadio.Location = New System.Drawing.Point(8, 120)
        Me.ScoresRadio.Name = "ScoresRadio"
        Me.ScoresRadio.Size = New System.Drawing.Size(104, 24)
        Me.ScoresRadio.TabIndex = 10
        Me.ScoresRadio.TabStop = True
        Me.ScoresRadio.Text = "Scores/Record"
        '
        'BattingRadio
        '
        Me.BattingRadio.Location = New System.Drawing.Point(112, 120)
        Me.BattingRadio.Name = "BattingRadio"
        Me.BattingRadio.Size = New System.Drawing.Size(64, 24)
        Me.BattingRadio.TabIndex = 11
        Me.BattingRadio.Text = "Batting"
        '
        'PitchingRadio
        '
        Me.PitchingRadio.Location = New System.Drawing.Point(176, 120)
        Me.PitchingRadio.Name = "PitchingRadio"
        Me.PitchingRadio.Size = New System.Drawing.Size(64, 24)
        Me.PitchingRadio.TabIndex = 12
        Me.PitchingRadio.Text = "Pitching"
        '
        'FieldingRadio
        '
        Me.FieldingRadio.Location = New System.Drawing.Point(240, 120)
        Me.FieldingRadio.Name = "FieldingRadio"
        Me.FieldingRadio.Size = New System.Drawing.Size(64, 24)
        Me.FieldingRadio.TabIndex = 13
        Me.FieldingRadio.Text = "Fielding"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.AvailablePlayersTab)
        Me.Panel1.Controls.Add(Me.TeamsListView)
        Me.Panel1.Controls.Add(Me.ButtonStart)
        Me.Panel1.Controls.Add(Me.ProgressLabel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 546)
        Me.Panel1.TabIndex = 14
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(8, 371)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(601, 146)
        Me.TabControl1.TabIndex = 30
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.StarterMaxLabel)
        Me.TabPage3.Controls.Add(Me.StarterTotalLabel)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.StartersList)
        Me.TabPage3.Controls.Add(Me.MoveStarterUpButton)
        Me.TabPage3.Controls.Add(Me.MoveStarterDownButton)
        Me.TabPage3.Controls.Add(Me.ReturnStarterButton)
        Me.TabPage3.Controls.Add(Me.UseDHCheck)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(593, 120)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Starters"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'StarterMaxLabel
        '
        Me.StarterMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarterMaxLabel.Location = New System.Drawing.Point(477, 98)
        Me.StarterMaxLabel.Name = "StarterMaxLabel"
        Me.StarterMaxLabel.Size = New System.Drawing.Size(27, 13)
        Me.StarterMaxLabel.TabIndex = 22
        Me.StarterMaxLabel.Text = "9"
        Me.StarterMaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StarterTotalLabel
        '
        Me.StarterTotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarterTotalLabel.Location = New System.Drawing.Point(477, 52)
        Me.StarterTotalLabel.Name = "StarterTotalLabel"
        Me.StarterTotalLabel.Size = New System.Drawing.Size(27, 13)
        Me.StarterTotalLabel.TabIndex = 21
        Me.StarterTotalLabel.Text = "0"
        Me.StarterTotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(477, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Max"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(477, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Tot"
        '
        'StartersList
        '
        Me.StartersList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.StartersList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartersList.FullRowSelect = True
        Me.StartersList.HideSelection = False
        Me.StartersList.Location = New System.Drawing.Point(6, 6)
        Me.StartersList.MultiSelect = False
        Me.StartersList.Name = "StartersList"
        Me.StartersList.Size = New System.Drawing.Size(465, 108)
        Me.StartersList.TabIndex = 12
        Me.StartersList.UseCompatibleStateImageBehavior = False
        Me.StartersList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Starters"
        Me.ColumnHeader6.Width = 139
        '
        'MoveStarterUpButton
        '
        Me.MoveStarterUpButton.Location = New System.Drawing.Point(515, 6)
        Me.MoveStarterUpButton.Name = "MoveStarterUpButton"
        Me.MoveStarterUpButton.Size = New System.Drawing.Size(75, 23)
        Me.MoveStarterUpButton.TabIndex = 16
        Me.MoveStarterUpButton.Text = "Move Up"
        Me.MoveStarterUpButton.UseVisualStyleBackColor = True
        '
        'MoveStarterDownButton
        '
        Me.MoveStarterDownButton.Location = New System.Drawing.Point(515, 48)
        Me.MoveStarterDownButton.Name = "MoveStarterDownButton"
        Me.MoveStarterDownButton.Size = New System.Drawing.Size(75, 23)
        Me.MoveStarterDownButton.TabIndex = 17
        Me.MoveStarterDownButton.Text = "Move Down"
        Me.MoveStarterDownButton.UseVisualStyleBackColor = True
        '
        'ReturnStarterButton
        '
        Me.ReturnStarterButton.Location = New System.Drawing.Point(515, 89)
        Me.ReturnStarterButton.Name = "ReturnStarterButton"
        Me.ReturnStarterButton.Size = New System.Drawing.Size(75, 23)
        Me.ReturnStarterButton.TabIndex = 18
        Me.ReturnStarterButton.Text = "Remove"
        Me.ReturnStarterButton.UseVisualStyleBackColor = True
        '
        'UseDHCheck
        '
        Me.UseDHCheck.AutoSize = True
        Me.UseDHCheck.Checked = True
        Me.UseDHCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UseDHCheck.Location = New System.Drawing.Point(476, 10)
        Me.UseDHCheck.Name = "UseDHCheck"
        Me.UseDHCheck.Size = New System.Drawing.Size(42, 17)
        Me.UseDHCheck.TabIndex = 23
        Me.UseDHCheck.Text = "DH"
        Me.UseDHCheck.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.PitcherMaxLabel)
        Me.TabPage4.Controls.Add(Me.PitcherTotalLabel)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.PitchersList)
        Me.TabPage4.Controls.Add(Me.ReturnPitcherButton)
        Me.TabPage4.Controls.Add(Me.MovePitcherUpButton)
        Me.TabPage4.Controls.Add(Me.MovePitcherDownButton)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(593, 120)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Pitchers"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PitcherMaxLabel
        '
        Me.PitcherMaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PitcherMaxLabel.Location = New System.Drawing.Point(477, 98)
        Me.PitcherMaxLabel.Name = "PitcherMaxLabel"
        Me.PitcherMaxLabel.Size = New System.Drawing.Size(27, 13)
        Me.PitcherMaxLabel.TabIndex = 26
        Me.PitcherMaxLabel.Text = "25"
        Me.PitcherMaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PitcherTotalLabel
        '
        Me.PitcherTotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PitcherTotalLabel.Location = New System.Drawing.Point(477, 52)
        Me.PitcherTotalLabel.Name = "PitcherTotalLabel"
        Me.PitcherTotalLabel.Size = New System.Drawing.Size(27, 13)
        Me.PitcherTotalLabel.TabIndex = 25
        Me.PitcherTotalLabel.Text = "0"
        Me.PitcherTotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(477, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Max"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(477, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Tot"
        '
        'PitchersList
        '
        Me.PitchersList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.PitchersList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PitchersList.FullRowSelect = True
        Me.PitchersList.HideSelection = False
        Me.PitchersList.Location = New System.Drawing.Point(6, 6)
        Me.PitchersList.MultiSelect = False
        Me.PitchersList.Name = "PitchersList"
        Me.PitchersList.Size = New System.Drawing.Size(465, 108)
        Me.PitchersList.TabIndex = 13
        Me.PitchersList.UseCompatibleStateImageBehavior = False
        Me.PitchersList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Pitchers"
        Me.ColumnHeader7.Width = 139
        '
        'ReturnPitcherButton
        '
        Me.ReturnPitcherButton.Location = New System.Drawing.Point(515, 89)
        Me.ReturnPitcherButton.Name = "ReturnPitcherButton"
        Me.ReturnPitcherButton.Size = New System.Drawing.Size(75, 23)
        Me.ReturnPitcherButton.TabIndex = 21
        Me.ReturnPitcherButton.Text = "Remove"
        Me.ReturnPitcherButton.UseVisualStyleBackColor = True
        '
        'MovePitcherUpButton
        '
        Me.MovePitcherUpButton.Location = New System.Drawing.Point(515, 6)
        Me.MovePitcherUpButton.Name = "MovePitcherUpButton"
        Me.MovePitcherUpButton.Size = New System.Drawing.Size(75, 23)
        Me.MovePitcherUpButton.TabIndex = 19
        Me.MovePitcherUpButton.Text = "Move Up"
        Me.MovePitcherUpButton.UseVisualStyleBackColor = True
        '
        'MovePitcherDownButton
        '
        Me.MovePitcherDownButton.Location = New System.Drawing.Point(515, 48)
        Me.MovePitcherDownButton.Name = "MovePitcherDownButton"
        Me.MovePitcherDownButton.Size = New System.Drawing.Size(75, 23)
        Me.MovePitcherDownButton.TabIndex = 20
        Me.MovePitcherDownButton.Text = "Move Down"
        Me.MovePitcherDownButton.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.MaxBenchLabel)
        Me.TabPage5.Controls.Add(Me.TotalBenchLabel)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.BenchList)
        Me.TabPage5.Controls.Add(Me.MoveBenchUpButton)
        Me.TabPage5.Controls.Add(Me.MoveBenchDownButton)
        Me.TabPage5.Controls.Add(Me.ReturnBenchButton)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(593, 120)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Bench"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'MaxBenchLabel
        '
        Me.MaxBenchLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxBenchLabel.Location = New System.Drawing.Point(477, 98)
        Me.MaxBenchLabel.Name = "MaxBenchLabel"
        Me.MaxBenchLabel.Size = New System.Drawing.Size(27, 13)
        Me.MaxBenchLabel.TabIndex = 28
        Me.MaxBenchLabel.Text = "10"
        Me.MaxBenchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalBenchLabel
        '
        Me.TotalBenchLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBenchLabel.Location = New System.Drawing.Point(477, 52)
        Me.TotalBenchLabel.Name = "TotalBenchLabel"
        Me.TotalBenchLabel.Size = New System.Drawing.Size(27, 13)
        Me.TotalBenchLabel.TabIndex = 27
        Me.TotalBenchLabel.Text = "0"
        Me.TotalBenchLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(477, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Max"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(477, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Tot"
        '
        'BenchList
        '
        Me.BenchList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8})
        Me.BenchList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BenchList.FullRowSelect = True
        Me.BenchList.HideSelection = False
        Me.BenchList.Location = New System.Drawing.Point(6, 6)
        Me.BenchList.MultiSelect = False
        Me.BenchList.Name = "BenchList"
        Me.BenchList.Size = New System.Drawing.Size(465, 108)
        Me.BenchList.TabIndex = 14
        Me.BenchList.UseCompatibleStateImageBehavior = False
        Me.BenchList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Bench"
        Me.ColumnHeader8.Width = 139
        '
        'MoveBenchUpButton
        '
        Me.MoveBenchUpButton.Location = New System.Drawing.Point(515, 6)
        Me.MoveBenchUpButton.Name = "MoveBenchUpButton"
        Me.MoveBenchUpButton.Size = New System.Drawing.Size(75, 23)
        Me.MoveBenchUpButton.TabIndex = 22
        Me.MoveBenchUpButton.Text = "Move Up"
        Me.MoveBenchUpButton.UseVisualStyleBackColor = True
        '
        'MoveBenchDownButton
        '
        Me.MoveBenchDownButton.Location = New System.Drawing.Point(515, 48)
        Me.MoveBenchDownButton.Name = "MoveBenchDownButton"
        Me.MoveBenchDownButton.Size = New System.Drawing.Size(75, 23)
        Me.MoveBenchDownButton.TabIndex = 23
        Me.MoveBenchDownButton.Text = "Move Down"
        Me.MoveBenchDownButton.UseVisualStyleBackColor = True
        '
        'ReturnBenchButton
        '
        Me.ReturnBenchButton.Location = New System.Drawing.Point(515, 89)
        Me.ReturnBenchButton.Name = "ReturnBenchButton"
        Me.ReturnBenchButton.Size = New System.Drawing.Size(75, 23)
        Me.ReturnBenchButton.TabIndex = 24
        Me.ReturnBenchButton.Text = "Remove"
        Me.ReturnBenchButton.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ReserveList)
        Me.TabPage6.Controls.Add(Me.MoveReserveUpButton)
        Me.TabPage6.Controls.Add(Me.MoveReserveDownButton)
        Me.TabPage6.Controls.Add(Me.ReturnReserveButton)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(593, 120)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Reserves"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ReserveList
        '
        Me.ReserveList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9})
        Me.ReserveList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReserveList.FullRowSelect = True
        Me.ReserveList.HideSelection = False
        Me.ReserveList.Location = New System.Drawing.Point(6, 6)
        Me.ReserveList.MultiSelect = False
        Me.ReserveList.Name = "ReserveList"
        Me.ReserveList.Size = New System.Drawing.Size(503, 108)
        Me.ReserveList.TabIndex = 15
        Me.ReserveList.UseCompatibleStateImageBehavior = False
        Me.ReserveList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Reserves"
        Me.ColumnHeader9.Width = 139
        '
        'MoveReserveUpButton
        '
        Me.MoveReserveUpButton.Location = New System.Drawing.Point(515, 6)
        Me.MoveReserveUpButton.Name = "MoveReserveUpButton"
        Me.MoveReserveUpButton.Size = New System.Drawing.Size(75, 23)
        Me.MoveReserveUpButton.TabIndex = 25
        Me.MoveReserveUpButton.Text = "Move Up"
        Me.MoveReserveUpButton.UseVisualStyleBackColor = True
        '
        'MoveReserveDownButton
        '
        Me.MoveReserveDownButton.Location = New System.Drawing.Point(515, 48)
        Me.MoveReserveDownButton.Name = "MoveReserveDownButton"
        Me.MoveReserveDownButton.Size = New System.Drawing.Size(75, 23)
        Me.MoveReserveDownButton.TabIndex = 26
        Me.MoveReserveDownButton.Text = "Move Down"
        Me.MoveReserveDownButton.UseVisualStyleBackColor = True
        '
        'ReturnReserveButton
        '
        Me.ReturnReserveButton.Location = New System.Drawing.Point(515, 89)
        Me.ReturnReserveButton.Name = "ReturnReserveButton"
        Me.ReturnReserveButton.Size = New System.Drawing.Size(75, 23)
        Me.ReturnReserveButton.TabIndex = 27
        Me.ReturnReserveButton.Text = "Remove"
        Me.ReturnReserveButton.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.NotesBox)
        Me.TabPage7.Controls.Add(Me.Label18)
        Me.TabPage7.Controls.Add(Me.YearBox)
        Me.TabPage7.Controls.Add(Me.Label17)
        Me.TabPage7.Controls.Add(Me.ClearPictureButton)
        Me.TabPage7.Controls.Add(Me.OpenPictureButton)
        Me.TabPage7.Controls.Add(Me.ColorComboBox)
        Me.TabPage7.Controls.Add(Me.TeamDivisionBox)
        Me.TabPage7.Controls.Add(Me.Label16)
        Me.TabPage7.Controls.Add(Me.TeamLeagueBox)
        Me.TabPage7.Controls.Add(Me.Label15)
        Me.TabPage7.Controls.Add(Me.BallparkPicture)
        Me.TabPage7.Controls.Add(Me.OpenParkLabel)
        Me.TabPage7.Controls.Add(Me.Label10)
        Me.TabPage7.Controls.Add(Me.ParkEffectBox)
        Me.TabPage7.Controls.Add(Me.Label9)
        Me.TabPage7.Controls.Add(Me.Label4)
        Me.TabPage7.Controls.Add(Me.DATNameBox)
        Me.TabPage7.Controls.Add(Me.DATDisplayBox)
        Me.TabPage7.Controls.Add(Me.Label6)
        Me.TabPage7.Controls.Add(Me.Label5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(593, 120)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = ".DAT Extra Information"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'NotesBox
        '
        Me.NotesBox.Location = New System.Drawing.Point(84, 83)
        Me.NotesBox.Multiline = True
        Me.NotesBox.Name = "NotesBox"
        Me.NotesBox.Size = New System.Drawing.Size(100, 20)
        Me.NotesBox.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 86)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Notes:"
        '
        'YearBox
        '
        Me.YearBox.Location = New System.Drawing.Point(242, 83)
        Me.YearBox.MaxLength = 4
        Me.YearBox.Name = "YearBox"
        Me.YearBox.Size = New System.Drawing.Size(45, 20)
        Me.YearBox.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(190, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "Year:"
        '
        'ClearPictureButton
        '
        Me.ClearPictureButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearPictureButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClearPictureButton.Location = New System.Drawing.Point(546, 4)
        Me.ClearPictureButton.Name = "ClearPictureButton"
        Me.ClearPictureButton.Size = New System.Drawing.Size(41, 18)
        Me.ClearPictureButton.TabIndex = 36
        Me.ClearPictureButton.Text = "Clear"
        Me.ClearPictureButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenPictureButton
        '
        Me.OpenPictureButton.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OpenPictureButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpenPictureButton.Location = New System.Drawing.Point(522, 4)
        Me.OpenPictureButton.Name = "OpenPictureButton"
        Me.OpenPictureButton.Size = New System.Drawing.Size(18, 18)
        Me.OpenPictureButton.TabIndex = 35
        Me.OpenPictureButton.Text = "..."
        Me.OpenPictureButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColorComboBox
        '
        Me.ColorComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColorComboBox.FormattingEnabled = True
        Me.ColorComboBox.Items.AddRange(New Object() {"Default", "Black", "Blue", "Green", "Cyan", "Red", "Magenta", "Brown", "Gray", "Bright Blue", "Bright Green", "Bright Cyan", "Bright Red", "Bright Magenta", "Yellow", "White"})
        Me.ColorComboBox.Location = New System.Drawing.Point(312, 27)
        Me.ColorComboBox.Name = "ColorComboBox"
        Me.ColorComboBox.Size = New System.Drawing.Size(95, 21)
        Me.ColorComboBox.TabIndex = 11
        '
        'TeamDivisionBox
        '
        Me.TeamDivisionBox.Location = New System.Drawing.Point(242, 58)
        Me.TeamDivisionBox.MaxLength = 1
        Me.TeamDivisionBox.Name = "TeamDivisionBox"
        Me.TeamDivisionBox.Size = New System.Drawing.Size(45, 20)
        Me.TeamDivisionBox.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(190, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Div:"
        '
        'TeamLeagueBox
        '
        Me.TeamLeagueBox.Location = New System.Drawing.Point(242, 32)
        Me.TeamLeagueBox.MaxLength = 1
        Me.TeamLeagueBox.Name = "TeamLeagueBox"
        Me.TeamLeagueBox.Size = New System.Drawing.Size(45, 20)
        Me.TeamLeagueBox.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(190, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "League:"
        '
        'BallparkPicture
        '
        Me.BallparkPicture.Location = New System.Drawing.Point(426, 23)
        Me.BallparkPicture.Name = "BallparkPicture"
        Me.BallparkPicture.Size = New System.Drawing.Size(161, 91)
        Me.BallparkPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BallparkPicture.TabIndex = 14
        Me.BallparkPicture.TabStop = False
        '
        'OpenParkLabel
        '
        Me.OpenParkLabel.Location = New System.Drawing.Point(423, 4)
        Me.OpenParkLabel.Name = "OpenParkLabel"
        Me.OpenParkLabel.Size = New System.Drawing.Size(93, 18)
        Me.OpenParkLabel.TabIndex = 13
        Me.OpenParkLabel.Text = "Ballpark Photo:"
        Me.OpenParkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(300, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 113)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Select Display Color"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ParkEffectBox
        '
        Me.ParkEffectBox.Location = New System.Drawing.Point(84, 58)
        Me.ParkEffectBox.Name = "ParkEffectBox"
        Me.ParkEffectBox.Size = New System.Drawing.Size(100, 20)
        Me.ParkEffectBox.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Park Effect:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "File Name:"
        '
        'DATNameBox
        '
        Me.DATNameBox.Location = New System.Drawing.Point(84, 6)
        Me.DATNameBox.MaxLength = 8
        Me.DATNameBox.Name = "DATNameBox"
        Me.DATNameBox.Size = New System.Drawing.Size(100, 20)
        Me.DATNameBox.TabIndex = 4
        '
        'DATDisplayBox
        '
        Me.DATDisplayBox.Location = New System.Drawing.Point(84, 32)
        Me.DATDisplayBox.MaxLength = 12
        Me.DATDisplayBox.Name = "DATDisplayBox"
        Me.DATDisplayBox.Size = New System.Drawing.Size(100, 20)
        Me.DATDisplayBox.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Display Name:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(183, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = ".DAT"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MakeBatterStarterButton)
        Me.Panel2.Controls.Add(Me.MakeReservePlayerButton)
        Me.Panel2.Controls.Add(Me.BenchBatterButton)
        Me.Panel2.Controls.Add(Me.PlacePitcherButton)
        Me.Panel2.Location = New System.Drawing.Point(8, 334)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(601, 31)
        Me.Panel2.TabIndex = 29
        '
        'MakeBatterStarterButton
        '
        Me.MakeBatterStarterButton.Location = New System.Drawing.Point(4, 4)
        Me.MakeBatterStarterButton.Name = "MakeBatterStarterButton"
        Me.MakeBatterStarterButton.Size = New System.Drawing.Size(143, 23)
        Me.MakeBatterStarterButton.TabIndex = 0
        Me.MakeBatterStarterButton.Text = "Add Batter As Starter"
        Me.MakeBatterStarterButton.UseVisualStyleBackColor = True
        '
        'MakeReservePlayerButton
        '
        Me.MakeReservePlayerButton.Location = New System.Drawing.Point(451, 4)
        Me.MakeReservePlayerButton.Name = "MakeReservePlayerButton"
        Me.MakeReservePlayerButton.Size = New System.Drawing.Size(143, 23)
        Me.MakeReservePlayerButton.TabIndex = 3
        Me.MakeReservePlayerButton.Text = "Add Player To Reserves"
        Me.MakeReservePlayerButton.UseVisualStyleBackColor = True
        '
        'BenchBatterButton
        '
        Me.BenchBatterButton.Location = New System.Drawing.Point(153, 4)
        Me.BenchBatterButton.Name = "BenchBatterButton"
        Me.BenchBatterButton.Size = New System.Drawing.Size(143, 23)
        Me.BenchBatterButton.TabIndex = 1
        Me.BenchBatterButton.Text = "Add Batter To Bench"
        Me.BenchBatterButton.UseVisualStyleBackColor = True
        '
        'PlacePitcherButton
        '
        Me.PlacePitcherButton.Location = New System.Drawing.Point(302, 4)
        Me.PlacePitcherButton.Name = "PlacePitcherButton"
        Me.PlacePitcherButton.Size = New System.Drawing.Size(143, 23)
        Me.PlacePitcherButton.TabIndex = 2
        Me.PlacePitcherButton.Text = "Add Pitcher"
        Me.PlacePitcherButton.UseVisualStyleBackColor = True
        '
        'AvailablePlayersTab
        '
        Me.AvailablePlayersTab.Controls.Add(Me.TabPage1)
        Me.AvailablePlayersTab.Controls.Add(Me.TabPage2)
        Me.AvailablePlayersTab.Location = New System.Drawing.Point(8, 150)
        Me.AvailablePlayersTab.Name = "AvailablePlayersTab"
        Me.AvailablePlayersTab.SelectedIndex = 0
        Me.AvailablePlayersTab.Size = New System.Drawing.Size(601, 178)
        Me.AvailablePlayersTab.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.AvailableBattersList)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(593, 152)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Available Batters"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'AvailableBattersList
        '
        Me.AvailableBattersList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.AvailableBattersList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AvailableBattersList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvailableBattersList.FullRowSelect = True
        Me.AvailableBattersList.HideSelection = False
        Me.AvailableBattersList.Location = New System.Drawing.Point(3, 3)
        Me.AvailableBattersList.MultiSelect = False
        Me.AvailableBattersList.Name = "AvailableBattersList"
        Me.AvailableBattersList.Size = New System.Drawing.Size(587, 146)
        Me.AvailableBattersList.TabIndex = 9
        Me.AvailableBattersList.UseCompatibleStateImageBehavior = False
        Me.AvailableBattersList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Batters"
        Me.ColumnHeader4.Width = 139
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.AvailablePitchersList)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(593, 152)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Available Pitchers"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'AvailablePitchersList
        '
        Me.AvailablePitchersList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.AvailablePitchersList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AvailablePitchersList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvailablePitchersList.FullRowSelect = True
        Me.AvailablePitchersList.HideSelection = False
        Me.AvailablePitchersList.Location = New System.Drawing.Point(3, 3)
        Me.AvailablePitchersList.MultiSelect = False
        Me.AvailablePitchersList.Name = "AvailablePitchersList"
        Me.AvailablePitchersList.Size = New System.Drawing.Size(587, 146)
        Me.AvailablePitchersList.TabIndex = 10
        Me.AvailablePitchersList.UseCompatibleStateImageBehavior = False
        Me.AvailablePitchersList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Pitchers"
        Me.ColumnHeader5.Width = 139
        '
        'TeamsListView
        '
        Me.TeamsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.TeamsListView.FullRowSelect = True
        Me.TeamsListView.HideSelection = False
        Me.TeamsListView.Location = New System.Drawing.Point(8, 37)
        Me.TeamsListView.MultiSelect = False
        Me.TeamsListView.Name = "TeamsListView"
        Me.TeamsListView.Size = New System.Drawing.Size(601, 96)
        Me.TeamsListView.TabIndex = 2
        Me.TeamsListView.UseCompatibleStateImageBehavior = False
        Me.TeamsListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Team Name"
        Me.ColumnHeader1.Width = 139
        '
        'ButtonStart
        '
        Me.ButtonStart.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonStart.Location = New System.Drawing.Point(0, 523)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(616, 23)
        Me.ButtonStart.TabIndex = 1
        Me.ButtonStart.Text = "Start (Create Selected Team)"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLabel.Location = New System.Drawing.Point(0, 0)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(616, 31)
        Me.ProgressLabel.TabIndex = 0
        Me.ProgressLabel.Text = "Pick a team, fill the team and then click Create Team..."
        Me.ProgressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenPictureDialog
        '
        Me.OpenPictureDialog.DefaultExt = "xml"
        Me.OpenPictureDialog.Filter = "Bitmap Files|*.bmp|JPEG Pictures|*.jpg"
        Me.OpenPictureDialog.Title = "Select Ballpark Picture"
        '
        'CreateDATForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 546)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FieldingRadio)
        Me.Controls.Add(Me.PitchingRadio)
        Me.Controls.Add(Me.BattingRadio)
        Me.Controls.Add(Me.ScoresRadio)
        Me.Controls.Add(Me.DataListView)
        Me.Controls.Add(Me.SelectTeamButton)
        Me.Controls.Add(Me.SelectDivisionButton)
        Me.Controls.Add(Me.SelectLeagueButton)
        Me.Controls.Add(Me.TeamBox)
        Me.Controls.Add(Me.DivisionBox)
        Me.Controls.Add(Me.LeagueBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "CreateDATForm"
        Me.ShowInTaskbar = False
        Me.Text = "Create .DAT Files"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.BallparkPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.AvailablePlayersTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
