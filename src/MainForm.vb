Public Class MainForm
    'Variable declarations
    'Keeps track of name of file selected for database, e.g. 2004.mdb
    Dim seasonFile As String = ""
    'Keeps track of folder where database is stored
    Dim seasonFilePath As String = ""
    Dim xmlPath As String = Application.ExecutablePath.Substring(0, Math.Max(0, Application.ExecutablePath.Length - 19))

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
		' Application.Exit closes the main form and every MDI child with it.
		Application.Exit()
	End Sub

    Private Sub ImportNewSeasonMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportNewSeasonToolStripMenuItem.Click
        ' Each click builds a new child window; windows already open are neither reused nor
        ' closed.
        importForm = New ImportSeasonForm
        importForm.MdiParent = Me
        importForm.Show()
    End Sub

    Private Sub ViewSeasonMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSeasonToolStripMenuItem.Click
        'Open dialog box to find season database
        Dim DBOpenResult As DialogResult = OpenSeasonDialog.ShowDialog

        'If DBOpenResult = DialogResult.OK, then a season database was selected.
        If DBOpenResult = Windows.Forms.DialogResult.OK Then
            'Obtains filename for season database selected.  e.g. if C:\daltetec\2005.xml selected for season database, seasonFile will containt "2005.xml"
            seasonFile = OpenSeasonDialog.FileName
            seasonFile = System.IO.Path.GetFileName(seasonFile)
            'Obtains path where season database was selected, without file name.  e.g. if C:\daltetec\2005.xml selected for season database, seasonFilePath contains "C:\daltetec\"
            seasonFilePath = OpenSeasonDialog.FileName.Substring(0, OpenSeasonDialog.FileName.Length - (seasonFile.Length))

            'Create the form
            viewForm = New ViewSeasonForm
            'Set MDI parent
            viewForm.MdiParent = Me
            'Set database path (tells form where season database is located)
            viewForm.dbpath = OpenSeasonDialog.FileName
            'Show form
            viewForm.Show()
        End If
    End Sub

    Private Sub CreateDATMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateDATFilesToolStripMenuItem.Click
        'Open dialog box to find season database
        Dim DBOpenResult As DialogResult = OpenSeasonDialog.ShowDialog

        'If DBOpenResult = DialogResult.OK, then a season database was selected
        If DBOpenResult = Windows.Forms.DialogResult.OK Then
            StatusLabel.Text = "Select a season database to open."
            Application.DoEvents()
            'Obtains filename for season database selected.  e.g. if C:\daltetec\2005.xml selected for season database, seasonFile will containt "2005.xml"
            seasonFile = OpenSeasonDialog.FileName
            seasonFile = System.IO.Path.GetFileName(seasonFile)
            'Obtains path where season database was selected, without file name.  e.g. if C:\daltetec\2005.xml selected for season database, seasonFilePath contains "C:\daltetec\"
            seasonFilePath = OpenSeasonDialog.FileName.Substring(0, OpenSeasonDialog.FileName.Length - (seasonFile.Length))
            StatusLabel.Text = "Loading " & seasonFile & " - 0 % Complete..."
            ' DoEvents lets the status strip repaint before the new form is built on this thread;
            ' it also runs any other queued input, such as menu clicks.
            Application.DoEvents()
            'Create the form
            DATForm = New CreateDATForm
            'Set MDI parent
            DATForm.MdiParent = Me
            'Sets filename for season database, as well as database path
            DATForm.ssnFile = seasonFile
            ' The form gets both the bare file name and the full path, and both come from the same
            ' dialog selection.
            DATForm.dbpath = OpenSeasonDialog.FileName
            'Show form
            DATForm.Show()
        End If
    End Sub

    Private Sub WebsiteMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteGenerationToolStripMenuItem.Click
        If mdbDir <> "" Then
            ' OpenSeasonDialog is shared by the View, .DAT and website handlers, so this start
            ' folder stays set for their later dialogs too. An empty mdbDir leaves the dialog's
            ' own starting folder.
            OpenSeasonDialog.InitialDirectory = mdbDir
        End If
        'Open dialog box to find season database
        Dim DBOpenResult As DialogResult = OpenSeasonDialog.ShowDialog

        'If DBOpenResult = DialogResult.OK, then a season database was selected
        If DBOpenResult = Windows.Forms.DialogResult.OK Then
            'Obtains filename for season database selected.  e.g. if C:\daltetec\2005.xml selected for season database, seasonFile will containt "2005.xml"
            seasonFile = OpenSeasonDialog.FileName
            seasonFile = System.IO.Path.GetFileName(seasonFile)
            'Obtains path where season database was selected, without file name.  e.g. if C:\daltetec\2005.xml selected for season database, seasonFilePath contains "C:\daltetec\"
            seasonFilePath = OpenSeasonDialog.FileName.Substring(0, OpenSeasonDialog.FileName.Length - (seasonFile.Length))

            'Create the form
            webForm = New CreateWebsiteForm
            'Set MDI parent
            webForm.MdiParent = Me
            'Sets filename for season database, as well as database path
            webForm.ssnFile = seasonFile
            webForm.dbpath = OpenSeasonDialog.FileName
            'Show form
            webForm.Show()
        End If
    End Sub

    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick
        ' The timer fires every 250 ms, so the seconds shown lag the clock by at most a quarter
        ' second. Day and month names follow the current culture.
        TimeDateLabel.Text = Format(Now, "dddd, MMMM dd, yyyy - h:mm:ss tt")
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fileNum As Integer
        Dim i As Integer

        StatusLabel.Text = "Choose a menu option."
        'Set up application directory
        appDir = Application.ExecutablePath.Substring(0, Application.ExecutablePath.Length - System.IO.Path.GetFileName(Application.ExecutablePath).Length)

        'Create values that can be stored in settings.dat for default locations for data, website, database folders, add location to dialogs like OpenSeasonDialog
        'Check to see if settings.dat exists.  If it doesn't, create it
        fileNum = FreeFile()
        ' A missing file is replaced by one blank line, so the loop below sets datDir to "" and
        ' leaves webDir and mdbDir as they were. Directory.Exists returns False for "", so the
        ' .DAT light starts red.
        If System.IO.File.Exists(appDir & "settings.dat") = False Then
            FileOpen(fileNum, appDir & "settings.dat", OpenMode.Output)
            PrintLine(fileNum, "")
            FileClose(fileNum)
            ' FileClose released the number, so a fresh one is fetched before the file is reopened
            ' for input.
            fileNum = FreeFile()
        End If

        i = 0
        'Open settings.dat file in case it exists.
        FileOpen(fileNum, appDir & "settings.dat", OpenMode.Input)
        ' Lines are positional: first the .DAT folder, then the website folder, then the database
        ' folder. A file with fewer lines leaves the later folders at their previous values.
        Do Until EOF(fileNum)
            Select Case i
                'First line read is assumed to be full path to location where .DAT files for encyclopedia are saved, e.g. "C:\Third Edition Development\Seasons\"
                Case 0
                    datDir = LineInput(fileNum)
                    'Second line read is assumed to be full path to location where website is saved, e.g. "C:\Third Edition Development\WWW"
                Case 1
                    webDir = LineInput(fileNum)
                    'Third line read is assumed to be full path to location where .MDB files for the season database are stored.
                    'Currently, only 1 .MDB file will exist.
                Case 2
                    mdbDir = LineInput(fileNum)
                Case Else
                    ' Extra lines must still be read, or EOF would never become true and this loop
                    ' would not end.
                    LineInput(fileNum)
            End Select
            i = i + 1
        Loop
        FileClose(fileNum)

        'Digital Control LED style for 3 rectangles:
        '1	DAT Data Directory
        '2	Website Data Directory
        '3	MDB Data Directory
        'Red = path not valid.  Green = path set.
        'Tooltips display full path in question or error message depending on valid/invalid status.

        If System.IO.Directory.Exists(datDir) = False Then
            DATDirStatusLabel.BackColor = Color.Red
            DATDirStatusLabel.ToolTipText = ".DAT Directory is NOT valid!  Please change the location by going to Data->Data Locations..."
        Else
            DATDirStatusLabel.BackColor = Color.Green
            ' vbCrLf puts the path on its own line, both in the tooltip and in the
            ' message box shown when the light is clicked.
            DATDirStatusLabel.ToolTipText = ".DAT Directory is valid." & vbCrLf & datDir
        End If
        If System.IO.Directory.Exists(webDir) = False Then
            WebDirStatusLabel.BackColor = Color.Red
            WebDirStatusLabel.ToolTipText = "Website Directory is NOT valid!  Please change the location by going to Data->Data Locations..."
        Else
            WebDirStatusLabel.BackColor = Color.Green
            WebDirStatusLabel.ToolTipText = "Website Directory is valid." & vbCrLf & webDir
        End If
        If System.IO.Directory.Exists(mdbDir) = False Then
            MDBDirStatusLabel.BackColor = Color.Red
            MDBDirStatusLabel.ToolTipText = "Database Directory is NOT valid!  Please change the location by going to Data->Data Locations..."
        Else
            MDBDirStatusLabel.BackColor = Color.Green
            MDBDirStatusLabel.ToolTipText = "Database Directory is valid." & vbCrLf & mdbDir
        End If
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim sbseAbout As SBSEAboutBox

        sbseAbout = New SBSEAboutBox
        sbseAbout.StartPosition = FormStartPosition.CenterScreen
        sbseAbout.ShowDialog()
        sbseAbout.Dispose()
    End Sub

    ''' <summary>
    ''' Repeats the three folder checks from MainForm_Load; a change to one copy must be made in the
    ''' other.
    ''' </summary>
    Private Sub DataLocationsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataLocationsToolStripMenuItem.Click
        Dim newDataLocationsForm As DataLocationForm

        newDataLocationsForm = New DataLocationForm
        ' Without the control box there is no title-bar close button. ShowDialog blocks, so the
        ' checks below run only after the dialog has closed.
        newDataLocationsForm.ControlBox = False
        newDataLocationsForm.Size = New Size(432, 270)
        newDataLocationsForm.StartPosition = FormStartPosition.CenterParent
        newDataLocationsForm.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here.
        newDataLocationsForm.Dispose()

        'After dialog review/changes in data locations, update status bar LEDs
        'Compare current directories, check them again
        If System.IO.Directory.Exists(datDir) = False Then
            DATDirStatusLabel.BackColor = Color.Red
            DATDirStatusLabel.ToolTipText = ".DAT Directory is NOT valid!  Please change the location by going to Data->Data Locations..."
        Else
            DATDirStatusLabel.BackColor = Color.Green
            DATDirStatusLabel.ToolTipText = ".DAT Directory is valid." & vbCrLf & datDir
        End If
        If System.IO.Directory.Exists(webDir) = False Then
            WebDirStatusLabel.BackColor = Color.Red
            WebDirStatusLabel.ToolTipText = "Website Directory is NOT valid!  Please change the location by going to Data->Data Locations..."
        Else
            WebDirStatusLabel.BackColor = Color.Green
            WebDirStatusLabel.ToolTipText = "Website Directory is valid." & vbCrLf & webDir
        End If
        If System.IO.Directory.Exists(mdbDir) = False Then
            MDBDirStatusLabel.BackColor = Color.Red
            MDBDirStatusLabel.ToolTipText = "Database Directory is NOT valid!  Please change the location by going to Data->Data Locations..."
        Else
            MDBDirStatusLabel.BackColor = Color.Green
            MDBDirStatusLabel.ToolTipText = "Database Directory is valid." & vbCrLf & mdbDir
        End If
    End Sub

    Private Sub DATDirStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DATDirStatusLabel.Click
        ' The message repeats the tooltip, so the tooltip text set by the folder checks drives
        ' both.
        MsgBox(DATDirStatusLabel.ToolTipText)
    End Sub

    Private Sub MDBDirStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDBDirStatusLabel.Click
        MsgBox(MDBDirStatusLabel.ToolTipText)
    End Sub

    Private Sub WebDirStatusLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebDirStatusLabel.Click
        MsgBox(WebDirStatusLabel.ToolTipText)
    End Sub
End Class
