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

    Private closer As Timer

    ''' <summary>
    ''' Closes each message box as it opens from now on; returns the texts shown. A later call
    ''' stops the earlier closer, so each test gets its own messages.
    ''' </summary>
    Function AnswerMessageBoxes() As List(Of String)
        Dim shown As New List(Of String)
        If closer IsNot Nothing Then closer.Dispose()
        closer = New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                        shown.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Return shown
    End Function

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

    ''' <summary>
    ''' Opens Create .DAT Files or Website Generation on the imported season as the Data menu does,
    ''' with new .DAT and website folders.
    ''' </summary>
    Function OpenOnSeason(Of T As {Form, New})() As T
        homeForm.Show()
        ImportSeason(TestFolder()).Close()
        datDir = TestFolder()
        webDir = TestFolder()
        Dim form As Object = New T
        form.MdiParent = homeForm
        form.ssnFile = "1999.mdb"
        form.dbpath = mdbDir & "1999.mdb"
        form.Show()
        Return form
    End Function
End Module
