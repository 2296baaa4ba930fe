<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestSupport
    Function TestFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Sets a form's private field, where the program sets it from a file dialog.</summary>
    Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>
    ''' Imports the made-up season with Import New Season into folder, which becomes the database
    ''' folder: the season database is folder\1999.mdb. Returns the import form, still open.
    ''' </summary>
    Function ImportSeason(ByVal folder As String) As ImportSeasonForm
        mdbDir = folder
        Dim form As New ImportSeasonForm
        form.Show()
        SetField(form, "seasonFile", Path.GetFileName(WriteSeason(folder)))
        SetField(form, "seasonFilePath", folder)
        form.DatasetNameBox.Text = "1999"
        form.ImportSeasonButton.PerformClick()
        Return form
    End Function
End Module
