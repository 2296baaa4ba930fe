' On closing, the form disposes ds and then calls SaveCustomColors.
Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves e.Cancel unset, so this handler never stops the close.
    ''' </summary>
    Private Sub CreateWebsiteForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ds.Dispose()
        SaveCustomColors()
    End Sub
End Class
