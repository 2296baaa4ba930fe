Module StartFile
    Public homeForm As New MainForm
    Public importForm As ImportSeasonForm
    Public viewForm As ViewSeasonForm

    Public DATForm As CreateDATForm
    Public webForm As CreateWebsiteForm

    Public waitWindow As ActionForm

    ''' <summary>This starts the application</summary>
    ''' <remarks>This is called once the application is started</remarks>
    <STAThread()> _
    Public Sub Main()
        'Because you wanted a pretty interface
        Application.EnableVisualStyles()

        ' An exception that escapes Application.Run ends the program: the box below is shown, then
        ' Main returns.
        Try
            'Start the program
            Application.Run(homeForm)
        Catch ex As Exception
            ' Only ex.Message is shown, without the stack trace.
            MsgBox("The application has crashed!" & vbNewLine & "Here's why..." & ex.Message, MsgBoxStyle.Critical, "DALTETEC Encyclopedia")
        End Try
    End Sub

End Module
