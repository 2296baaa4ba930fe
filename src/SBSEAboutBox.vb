' Clicking the form's own surface or either of its two labels closes the window, and loading it
' runs no setup code of its own.
Partial Public NotInheritable Class SBSEAboutBox

    Private Sub SBSEAboutBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub SBSEAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click
        Me.Close()
    End Sub
End Class
