Partial Public Class ViewSeasonForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' ADO.NET object used for reading data from the selected file
    Dim ds As New DataSet
    ' The path to the database selected from another form
    Public dbpath As String

    ''' <summary>
    ''' dbpath must be assigned before the form is shown, because this handler reads the whole file
    ''' into the dataset at that point.
    ''' </summary>
    Private Sub OpenSeasonForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ' Load the dataset from the selected file
        ds.ReadXml(dbpath)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The dataset is disposed here, so no handler may read ds after the form starts closing.
    ''' </summary>
    Private Sub OpenSeasonForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Release the resources held by the dataset
        ds.Dispose()
    End Sub

    ''' <summary>
    ''' All four radio buttons sit directly on the form, so at most one is checked and only one
    ''' branch below runs. The file must supply tables named Stat_Summary, Batting_Summary,
    ''' Pitching_Summary and Fielding_Summary.
    ''' </summary>
    Private Sub RefreshDataButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDataButton.Click
        If StatSummaryRadio.Checked = True Then
            Dim int1 As Integer = 0
            Dim int2 As Integer = 0
            ' Clear the current contents of the list view
            DataListView.Items.Clear()
            ' Columns are cleared as well as items, since each table has its own column set and
            ' old headers would otherwise remain.
            DataListView.Columns.Clear()
            'Add the correct columns
            For int1 = 0 To ds.Tables("Stat_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Stat_Summary").Columns(int1).ColumnName, 100, HorizontalAlignment.Left)
            Next
            ' A table with no rows leaves only the headers; a table with no columns adds nothing.
            For int1 = 0 To ds.Tables("Stat_Summary").Rows.Count - 1
                ' Subitems are added in column order, so subitem n - 1 sits under header n. For
                ' example, column 3 of the row shows as subitem 2.
                Dim lstItem As New ListViewItem()
                For int2 = 0 To ds.Tables("Stat_Summary").Columns.Count - 1
                    ' The first column is set as the main text
                    ' in the listview; each subsequent column
                    ' is added as a subitem to the main text
                    If int2 = 0 Then
                        ' Item returns an Object; ToString turns a missing value (DBNull)
                        ' into empty text.
                        lstItem.Text = ds.Tables("Stat_Summary").Rows(int1).Item(int2).ToString()
                    Else
                        lstItem.SubItems.Add(ds.Tables("Stat_Summary").Rows(int1).Item(int2).ToString())
                    End If
                Next
                DataListView.Items.Add(lstItem)
            Next
        End If
        ' Each table gets its own If block rather than ElseIf. This is harmless because only one
        ' radio button can be checked at a time.
        If ViewBattingRadio.Checked = True Then
            Dim int1 As Integer = 0
            Dim int2 As Integer = 0
            ' Clear the current contents of the list view
            DataListView.Items.Clear()
            DataListView.Columns.Clear()
            'Add the correct columns
            For int1 = 0 To ds.Tables("Batting_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Batting_Summary").Columns(int1).ColumnName, 100, HorizontalAlignment.Left)
            Next
            For int1 = 0 To ds.Tables("Batting_Summary").Rows.Count - 1
                Dim lstItem As New ListViewItem()
                For int2 = 0 To ds.Tables("Batting_Summary").Columns.Count - 1
                    ' The first column is set as the main text
                    ' in the listview; each subsequent column
                    ' is added as a subitem to the main text
                    If int2 = 0 Then
                        lstItem.Text = ds.Tables("Batting_Summary").Rows(int1).Item(int2).ToString()
                    Else
                        lstItem.SubItems.Add(ds.Tables("Batting_Summary").Rows(int1).Item(int2).ToString())
                    End If
                Next
                DataListView.Items.Add(lstItem)
            Next
        End If
        If ViewPitchingRadio.Checked = True Then
            Dim int1 As Integer = 0
            Dim int2 As Integer = 0
            ' Clear the current contents of the list view
            DataListView.Items.Clear()
            DataListView.Columns.Clear()
            'Add the correct columns
            For int1 = 0 To ds.Tables("Pitching_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Pitching_Summary").Columns(int1).ColumnName, 100, HorizontalAlignment.Left)
            Next
            For int1 = 0 To ds.Tables("Pitching_Summary").Rows.Count - 1
                Dim lstItem As New ListViewItem()
                For int2 = 0 To ds.Tables("Pitching_Summary").Columns.Count - 1
                    ' The first column is set as the main text
                    ' in the listview; each subsequent column
                    ' is added as a subitem to the main text
                    If int2 = 0 Then
                        lstItem.Text = ds.Tables("Pitching_Summary").Rows(int1).Item(int2).ToString()
                    Else
                        lstItem.SubItems.Add(ds.Tables("Pitching_Summary").Rows(int1).Item(int2).ToString())
                    End If
                Next
                DataListView.Items.Add(lstItem)
            Next
        End If
        If ViewFieldingRadio.Checked = True Then
            Dim int1 As Integer = 0
            Dim int2 As Integer = 0
            ' Clear the current contents of the list view
            DataListView.Items.Clear()
            DataListView.Columns.Clear()
            'Add the correct columns
            For int1 = 0 To ds.Tables("Fielding_Summary").Columns.Count - 1
                DataListView.Columns.Add(ds.Tables("Fielding_Summary").Columns(int1).ColumnName, 100, HorizontalAlignment.Left)
            Next
            For int1 = 0 To ds.Tables("Fielding_Summary").Rows.Count - 1
                Dim lstItem As New ListViewItem()
                For int2 = 0 To ds.Tables("Fielding_Summary").Columns.Count - 1
                    ' The first column is set as the main text
                    ' in the listview; each subsequent column
                    ' is added as a subitem to the main text
                    If int2 = 0 Then
                        lstItem.Text = ds.Tables("Fielding_Summary").Rows(int1).Item(int2).ToString()
                    Else
                        lstItem.SubItems.Add(ds.Tables("Fielding_Summary").Rows(int1).Item(int2).ToString())
                    End If
                Next
                DataListView.Items.Add(lstItem)
            Next
        End If
    End Sub
End Class
