Partial Class MainForm
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents OpenSeasonDialog As System.Windows.Forms.OpenFileDialog
	Friend WithEvents TheStatusBar As System.Windows.Forms.StatusStrip
	Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents TimeDateLabel As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents TimeTimer As System.Windows.Forms.Timer
	Friend WithEvents DATDirStatusLabel As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents WebDirStatusLabel As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents MDBDirStatusLabel As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents AlreVanMenu As System.Windows.Forms.MenuStrip
	Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ImportNewSeasonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ViewSeasonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents CreateDATFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents WebsiteGenerationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents DataLocationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.OpenSeasonDialog = New System.Windows.Forms.OpenFileDialog
		Me.TheStatusBar = New System.Windows.Forms.StatusStrip
		Me.DATDirStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
		Me.WebDirStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
		Me.MDBDirStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
		Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
		Me.TimeDateLabel = New System.Windows.Forms.ToolStripStatusLabel
		Me.TimeTimer = New System.Windows.Forms.Timer(Me.components)
		Me.AlreVanMenu = New System.Windows.Forms.MenuStrip
		Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ImportNewSeasonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
		Me.ViewSeasonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.CreateDATFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.WebsiteGenerationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
		Me.DataLocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
		Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.TheStatusBar.SuspendLayout()
		Me.AlreVanMenu.SuspendLayout()
		Me.SuspendLayout()
		'
		'OpenSeasonDialog
		'
		Me.OpenSeasonDialog.DefaultExt = "xml"
		Me.OpenSeasonDialog.Filter = "Season Database Files|*.mdb"
		Me.OpenSeasonDialog.Title = "Select Season To Open"
		'
		'TheStatusBar
		'
		Me.TheStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DATDirStatusLabel, Me.WebDirStatusLabel, Me.MDBDirStatusLabel, Me.StatusLabel, Me.TimeDateLabel})
		Me.TheStatusBar.Location = New System.Drawing.Point(0, 249)
		Me.TheStatusBar.Name = "TheStatusBar"
		Me.TheStatusBar.Size = New System.Drawing.Size(292, 22)
		Me.TheStatusBar.TabIndex = 1
		Me.TheStatusBar.Text = "StatusStrip1"
		'
		'DATDirStatusLabel
		'
		Me.DATDirStatusLabel.AutoSize = False
		Me.DATDirStatusLabel.AutoToolTip = True
		Me.DATDirStatusLabel.BackColor = System.Drawing.Color.Red
		Me.DATDirStatusLabel.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.DATDirStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
		Me.DATDirStatusLabel.Name = "DATDirStatusLabel"
		Me.DATDirStatusLabel.Size = New System.Drawing.Size(25, 17)
		'
		'WebDirStatusLabel
		'
		Me.WebDirStatusLabel.AutoSize = False
		Me.WebDirStatusLabel.AutoToolTip = True
		Me.WebDirStatusLabel.BackColor = System.Drawing.Color.Red
		Me.WebDirStatusLabel.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.WebDirStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
		Me.WebDirStatusLabel.Name = "WebDirStatusLabel"
		Me.WebDirStatusLabel.Size = New System.Drawing.Size(25, 17)
		'
		'MDBDirStatusLabel
		'
		Me.MDBDirStatusLabel.AutoSize = False
		Me.MDBDirStatusLabel.AutoToolTip = True
		Me.MDBDirStatusLabel.BackColor = System.Drawing.Color.Red
		Me.MDBDirStatusLabel.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.MDBDirStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
		Me.MDBDirStatusLabel.Name = "MDBDirStatusLabel"
		Me.MDBDirStatusLabel.Size = New System.Drawing.Size(25, 17)
		'
		'StatusLabel
		'
		Me.StatusLabel.Name = "StatusLabel"
		Me.StatusLabel.Size = New System.Drawing.Size(101, 17)
		Me.StatusLabel.Spring = True
		Me.StatusLabel.Text = "StatusLabel"
		Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TimeDateLabel
		'
		Me.TimeDateLabel.Name = "TimeDateLabel"
		Me.TimeDateLabel.Size = New System.Drawing.Size(101, 17)
		Me.TimeDateLabel.Spring = True
		Me.TimeDateLabel.Text = "Time/Date"
		Me.TimeDateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TimeTimer
		'
		Me.TimeTimer.Enabled = True
		Me.TimeTimer.Interval = 250
		'
		'AlreVanMenu
		'
		Me.AlreVanMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DataToolStripMenuItem, Me.WindowToolStripMenuItem, Me.HelpToolStripMenuItem})
		Me.AlreVanMenu.Location = New System.Drawing.Point(0, 0)
		Me.AlreVanMenu.Name = "AlreVanMenu"
		Me.AlreVanMenu.Size = New System.Drawing.Size(292, 24)
		Me.AlreVanMenu.TabIndex = 3
		Me.AlreVanMenu.Text = "MenuStrip1"
		'
		'FileToolStripMenuItem
		'
		Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
		Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
		Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
		Me.FileToolStripMenuItem.Text = "File"
		'
		'ExitToolStripMenuItem
		'
		Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
		Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
		Me.ExitToolStripMenuItem.Text = "Exit"
		'
		'DataToolStripMenuItem
		'
		Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportNewSeasonToolStripMenuItem, Me.ToolStripMenuItem1, Me.ViewSeasonToolStripMenuItem, Me.CreateDATFilesToolStripMenuItem, Me.WebsiteGenerationToolStripMenuItem, Me.ToolStripMenuItem2, Me.DataLocationsToolStripMenuItem})
		Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
		Me.DataToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
		Me.DataToolStripMenuItem.Text = "Data"
		'
		'ImportNewSeasonToolStripMenuItem
		'
		Me.ImportNewSeasonToolStripMenuItem.Name = "ImportNewSeasonToolStripMenuItem"
		Me.ImportNewSeasonToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		Me.ImportNewSeasonToolStripMenuItem.Text = "Import New Season"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 6)
		'
		'ViewSeasonToolStripMenuItem
		'
		Me.ViewSeasonToolStripMenuItem.Name = "ViewSeasonToolStripMenuItem"
		Me.ViewSeasonToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		Me.ViewSeasonToolStripMenuItem.Text = "View Season"
		Me.ViewSeasonToolStripMenuItem.Visible = False
		'
		'CreateDATFilesToolStripMenuItem
		'
		Me.CreateDATFilesToolStripMenuItem.Name = "CreateDATFilesToolStripMenuItem"
		Me.CreateDATFilesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		Me.CreateDATFilesToolStripMenuItem.Text = "Create .DAT Files"
		'
		'WebsiteGenerationToolStripMenuItem
		'
		Me.WebsiteGenerationToolStripMenuItem.Name = "WebsiteGenerationToolStripMenuItem"
		Me.WebsiteGenerationToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		Me.WebsiteGenerationToolStripMenuItem.Text = "Website Generation"
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 6)
		'
		'DataLocationsToolStripMenuItem
		'
		Me.DataLocationsToolStripMenuItem.Name = "DataLocationsToolStripMenuItem"
		Me.DataLocationsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
		Me.DataLocationsToolStripMenuItem.Text = "Data Locations..."
		'
		'HelpToolStripMenuItem
		'
		Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripMenuItem3, Me.AboutToolStripMenuItem})
		Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
		Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
		Me.HelpToolStripMenuItem.Text = "Help"
		'
		'ContentsToolStripMenuItem
		'
		Me.ContentsToolStripMenuItem.Enabled = False
		Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
		Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.ContentsToolStripMenuItem.Text = "Contents"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 6)
		'
		'AboutToolStripMenuItem
		'
		Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
		Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.AboutToolStripMenuItem.Text = "About..."
		'
		'WindowToolStripMenuItem
		'
		Me.WindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
		Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
		Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
		Me.WindowToolStripMenuItem.Text = "Window"
		Me.WindowToolStripMenuItem.Visible = False
		'
		'CascadeToolStripMenuItem
		'
		Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
		Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.CascadeToolStripMenuItem.Text = "Cascade"
		'
		'TileHorizontalToolStripMenuItem
		'
		Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
		Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
		Me.TileHorizontalToolStripMenuItem.Text = "Tile Horizontal"
		'
		'TileVerticalToolStripMenuItem
		'
		Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
		Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
		Me.TileVerticalToolStripMenuItem.Text = "Tile Vertical"
		'
		'ArrangeIconsToolStripMenuItem
		'
		Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
		Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
		Me.ArrangeIconsToolStripMenuItem.Text = "Arrange Icons"
		'
		'MainForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(292, 271)
		Me.Controls.Add(Me.TheStatusBar)
		Me.Controls.Add(Me.AlreVanMenu)
		Me.IsMdiContainer = True
		Me.MainMenuStrip = Me.AlreVanMenu
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "DALTETEC Encyclopedia"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.TheStatusBar.ResumeLayout(False)
		Me.TheStatusBar.PerformLayout()
		Me.AlreVanMenu.ResumeLayout(False)
		Me.AlreVanMenu.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
