''' <summary>
''' Checks the main window's start-up and the dialogs it opens. settings.dat beside the executable
''' holds three folders, one per line, in this order: data files, website, database. MainForm reads
''' them into the shared datDir, webDir and mdbDir and lights each status label green when its
''' folder exists and red when it does not. DataLocationForm's Done writes the folders back in the
''' same order. The view test feeds ViewSeasonForm a DataSet saved as XML, and the About test closes
''' a box that keeps the opening click from returning.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' settings.dat lives beside the program's executable, so each test rewrites it there before
    ''' creating a MainForm.
    ''' </summary>
    Private ReadOnly exeDir As String = Path.GetDirectoryName(Application.ExecutablePath) & Path.DirectorySeparatorChar

    <Fact>
    Public Sub StartLightsFollowSettingsFolders()
        Dim folder As String = TestFolder()
        ' Only the middle folder, the website one, is missing, so only its light turns red.
        File.WriteAllLines(exeDir & "settings.dat", {folder, folder & "missing/", folder})
        Dim form As New MainForm
        form.Show()
        Assert.Equal(Color.Green, form.DATDirStatusLabel.BackColor)
        Assert.Equal(Color.Red, form.WebDirStatusLabel.BackColor)
        Assert.Equal(Color.Green, form.MDBDirStatusLabel.BackColor)
        Assert.Equal("Database Directory is valid." & vbCrLf & folder, form.MDBDirStatusLabel.ToolTipText)
        Assert.StartsWith("Website Directory is NOT valid!", form.WebDirStatusLabel.ToolTipText)
        form.Close()
    End Sub

    <Fact>
    Public Sub DataLocationsDoneSavesFoldersInTheOrderStartReadsThem()
        Dim dat As String = TestFolder(), web As String = TestFolder(), mdb As String = TestFolder()
        File.WriteAllLines(exeDir & "settings.dat", {""})
        Dim form As New MainForm
        form.Show()
        Dim locations As New DataLocationForm
        locations.Show()
        locations.DATLocationLabel.Text = dat
        locations.WebLocationLabel.Text = web
        locations.MDBLocationLabel.Text = mdb
        locations.ButtonDone.PerformClick()
        Assert.Equal({dat, web, mdb}, File.ReadAllLines(exeDir & "settings.dat"))

        ' The shared folder variables are cleared so the restarted form must fill them from the
        ' file.
        datDir = "" : webDir = "" : mdbDir = ""
        Dim restarted As New MainForm
        restarted.Show()
        Assert.Equal({dat, web, mdb}, {datDir, webDir, mdbDir})
        Assert.Equal(Color.Green, restarted.WebDirStatusLabel.BackColor)
        restarted.Close()
        form.Close()
    End Sub

    <Fact>
    Public Sub ViewSeasonListsTheChosenTable()
        Dim season As New DataSet
        For Each name In {"Stat_Summary", "Batting_Summary", "Pitching_Summary", "Fielding_Summary"}
            ' Each table gets one name column built from its first letter: SNam, BNam, PNam and
            ' FNam.
            season.Tables.Add(name).Columns.Add(name.Substring(0, 1) & "Nam")
        Next
        season.Tables("Pitching_Summary").Columns.Add("PTmNam")
        season.Tables("Pitching_Summary").Rows.Add("Kid Kane", "Bears")
        season.Tables("Pitching_Summary").Rows.Add("Lou Lee")
        season.Tables("Batting_Summary").Rows.Add("Gus Gray")
        Dim file As String = TestFolder() & "1999.xml"
        season.WriteXml(file)

        Dim form As New ViewSeasonForm
        form.dbpath = file
        form.Show()
        form.ViewPitchingRadio.Checked = True
        form.RefreshDataButton.PerformClick()
        Assert.Equal("PNam", form.DataListView.Columns(0).Text)
        Assert.Equal({"Kid Kane", "Lou Lee"}, form.DataListView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' Lou Lee's team is missing from the file and shows empty.
        Assert.Equal({"Bears", ""}, form.DataListView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        form.Close()
    End Sub

    <Fact>
    Public Sub AboutBoxOpensFromTheHelpMenuAndClosesOnAClick()
        Dim form As New MainForm
        form.Show()
        Dim shown As SBSEAboutBox = Nothing, logo As Image = Nothing
        ' The click does not return until the About box closes. A timer therefore ticks inside the
        ' box's message loop, records its logo and clicks its label to close it.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    shown = Application.OpenForms.OfType(Of SBSEAboutBox)().Single()
                                    logo = shown.LogoPictureBox.Image
                                    ' Label has no PerformClick, so the protected OnClick is
                                    ' invoked through reflection to raise the Click event.
                                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(shown.Label2, {EventArgs.Empty})
                                End Sub
        closer.Start()
        form.AboutToolStripMenuItem.PerformClick()
        Assert.NotNull(logo)
        Assert.StartsWith("Imports a baseball league", shown.TextBoxDescription.Text)
        Assert.True(shown.IsDisposed)
        form.Close()
    End Sub

End Class
