Public Class DataLocationForm

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancel does not undo picks: the Change links have already written the globals, so only this
    ''' handler saves them to settings.dat.
    ''' </summary>
    Private Sub ButtonDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDone.Click

        'Sets value of global variables that will be used on exits
        datDir = DATLocationLabel.Text
        webDir = WebLocationLabel.Text
        mdbDir = MDBLocationLabel.Text

        'Open (or create) settings.dat
        Dim fileNum As Integer
        fileNum = FreeFile()
        ' OpenMode.Output replaces any existing settings.dat, and appDir must end in a separator
        ' because the file name is appended directly.
        FileOpen(fileNum, appDir + "settings.dat", OpenMode.Output)

        'Write data locations to setting.dat
        PrintLine(fileNum, datDir)
        ' The reader of settings.dat must expect this line order: .DAT, website, then database
        ' folder.
        PrintLine(fileNum, webDir)
        PrintLine(fileNum, mdbDir)

        'Close settings.dat
        FileClose(fileNum)

        'Close out setup window
        Me.Close()

    End Sub

    Private Sub DataLocationForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Display current website and .dat directories
        DATLocationLabel.Text = datDir
        WebLocationLabel.Text = webDir
        MDBLocationLabel.Text = mdbDir

    End Sub

    Private Sub WebChangeDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebChangeDir.Click

        'Set folderbrowserdialog to a default path
        If webDir <> "" Then
            ' GetFolderBox is shared by all three links, so with an empty webDir it opens at
            ' whichever folder was last picked.
            GetFolderBox.SelectedPath = webDir
        End If

        'Return value from folderbrowserdialog and converts to path variable
        Dim path As DialogResult = GetFolderBox.ShowDialog()

        'Set directory if selected is not cancel
        If path = Windows.Forms.DialogResult.OK Then
            'Set address to path
            webDir = GetFolderBox.SelectedPath + "\"

            'Update visible address
            WebLocationLabel.Text = webDir
        End If

    End Sub

    Private Sub DATChangeDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DATChangeDir.Click

        'Set folderbrowserdialog to a default path
        If datDir <> "" Then
            GetFolderBox.SelectedPath = datDir
        End If

        'Return value from folderbrowserdialog and converts to path variable
        Dim path As DialogResult = GetFolderBox.ShowDialog()

        'Set directory if selected is not cancel
        If path = Windows.Forms.DialogResult.OK Then
            'Set address to path
            datDir = GetFolderBox.SelectedPath + "\"

            'Update visible address
            DATLocationLabel.Text = datDir
        End If

    End Sub

    Private Sub MDBChangeDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDBChangeDir.Click

        'Set folderbrowserdialog to a default path
        If mdbDir <> "" Then
            GetFolderBox.SelectedPath = mdbDir
        End If

        'Return value from folderbrowserdialog and converts to path variable
        Dim path As DialogResult = GetFolderBox.ShowDialog()

        'Set directory if selected is not cancel
        If path = Windows.Forms.DialogResult.OK Then
            'Set address to path
            mdbDir = GetFolderBox.SelectedPath + "\"

            'Update visible address
            MDBLocationLabel.Text = mdbDir
        End If

    End Sub

End Class
