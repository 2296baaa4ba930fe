Partial Class ImportSeasonForm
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DatasetNameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StatSumHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents BatSumHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents PitSumHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents FldSumHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ImportSeasonButton As System.Windows.Forms.Button
    Friend WithEvents SelectSeasonButton As System.Windows.Forms.Button
    Friend WithEvents OpenSeasonDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatSumErrorLabel As System.Windows.Forms.Label
    Friend WithEvents StatSumRecordLabel As System.Windows.Forms.Label
    Friend WithEvents BatSumErrorLabel As System.Windows.Forms.Label
    Friend WithEvents BatSumRecordLabel As System.Windows.Forms.Label
    Friend WithEvents PitSumErrorLabel As System.Windows.Forms.Label
    Friend WithEvents PitSumRecordLabel As System.Windows.Forms.Label
    Friend WithEvents FldSumErrorLabel As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents FldSumRecordLabel As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.DatasetNameBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.StatSumErrorLabel = New System.Windows.Forms.Label
        Me.StatSumRecordLabel = New System.Windows.Forms.Label
        Me.StatSumHeaderLabel = New System.Windows.Forms.Label
        Me.BatSumErrorLabel = New System.Windows.Forms.Label
        Me.BatSumRecordLabel = New System.Windows.Forms.Label
        Me.BatSumHeaderLabel = New System.Windows.Forms.Label
        Me.PitSumErrorLabel = New System.Windows.Forms.Label
        Me.PitSumRecordLabel = New System.Windows.Forms.Label
        Me.PitSumHeaderLabel = New System.Windows.Forms.Label
        Me.FldSumErrorLabel = New System.Windows.Forms.Label
        Me.FldSumRecordLabel = New System.Windows.Forms.Label
        Me.FldSumHeaderLabel = New System.Windows.Forms.Label
        Me.ImportSeasonButton = New System.Windows.Forms.Button
        Me.SelectSeasonButton = New System.Windows.Forms.Button
        Me.OpenSeasonDialog = New System.Windows.Forms.OpenFileDialog
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter New Dataset Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DatasetNameBox
        '
        Me.DatasetNameBox.Location = New System.Drawing.Point(144, 8)
        Me.DatasetNameBox.Name = "DatasetNameBox"
        Me.DatasetNameBox.Size = New System.Drawing.Size(208, 20)
        Me.DatasetNameBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Summary Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(136, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Records Found"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(256, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Errors"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatSumErrorLabel
        '
        Me.StatSumErrorLabel.BackColor = System.Drawing.SystemColors.Control
        Me.StatSumErrorLabel.Location = New System.Drawing.Point(236, 128)
        Me.StatSumErrorLabel.Name = "StatSumErrorLabel"
        Me.StatSumErrorLabel.Size = New System.Drawing.Size(120, 23)
        Me.StatSumErrorLabel.TabIndex = 8
        Me.StatSumErrorLabel.Text = "0"
        Me.StatSumErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatSumRecordLabel
        '
        Me.StatSumRecordLabel.BackColor = System.Drawing.SystemColors.Control
        Me.StatSumRecordLabel.Location = New System.Drawing.Point(136, 128)
        Me.StatSumRecordLabel.Name = "StatSumRecordLabel"
        Me.StatSumRecordLabel.Size = New System.Drawing.Size(100, 23)
        Me.StatSumRecordLabel.TabIndex = 7
        Me.StatSumRecordLabel.Text = "0"
        Me.StatSumRecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatSumHeaderLabel
        '
        Me.StatSumHeaderLabel.BackColor = System.Drawing.SystemColors.Control
        Me.StatSumHeaderLabel.Location = New System.Drawing.Point(8, 128)
        Me.StatSumHeaderLabel.Name = "StatSumHeaderLabel"
        Me.StatSumHeaderLabel.Size = New System.Drawing.Size(128, 23)
        Me.StatSumHeaderLabel.TabIndex = 6
        Me.StatSumHeaderLabel.Text = "Stats Summary:"
        Me.StatSumHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BatSumErrorLabel
        '
        Me.BatSumErrorLabel.BackColor = System.Drawing.SystemColors.Control
        Me.BatSumErrorLabel.Location = New System.Drawing.Point(236, 152)
        Me.BatSumErrorLabel.Name = "BatSumErrorLabel"
        Me.BatSumErrorLabel.Size = New System.Drawing.Size(120, 23)
        Me.BatSumErrorLabel.TabIndex = 11
        Me.BatSumErrorLabel.Text = "0"
        Me.BatSumErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BatSumRecordLabel
        '
        Me.BatSumRecordLabel.Location = New System.Drawing.Point(136, 152)
        Me.BatSumRecordLabel.Name = "BatSumRecordLabel"
        Me.BatSumRecordLabel.Size = New System.Drawing.Size(100, 23)
        Me.BatSumRecordLabel.TabIndex = 10
        Me.BatSumRecordLabel.Text = "0"
        Me.BatSumRecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BatSumHeaderLabel
        '
        Me.BatSumHeaderLabel.Location = New System.Drawing.Point(8, 152)
        Me.BatSumHeaderLabel.Name = "BatSumHeaderLabel"
        Me.BatSumHeaderLabel.Size = New System.Drawing.Size(128, 23)
        Me.BatSumHeaderLabel.TabIndex = 9
        Me.BatSumHeaderLabel.Text = "Batting Summary:"
        Me.BatSumHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PitSumErrorLabel
        '
        Me.PitSumErrorLabel.BackColor = System.Drawing.SystemColors.Control
        Me.PitSumErrorLabel.Location = New System.Drawing.Point(236, 176)
        Me.PitSumErrorLabel.Name = "PitSumErrorLabel"
        Me.PitSumErrorLabel.Size = New System.Drawing.Size(120, 23)
        Me.PitSumErrorLabel.TabIndex = 14
        Me.PitSumErrorLabel.Text = "0"
        Me.PitSumErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PitSumRecordLabel
        '
        Me.PitSumRecordLabel.Location = New System.Drawing.Point(136, 176)
        Me.PitSumRecordLabel.Name = "PitSumRecordLabel"
        Me.PitSumRecordLabel.Size = New System.Drawing.Size(100, 23)
        Me.PitSumRecordLabel.TabIndex = 13
        Me.PitSumRecordLabel.Text = "0"
        Me.PitSumRecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PitSumHeaderLabel
        '
        Me.PitSumHeaderLabel.Location = New System.Drawing.Point(8, 176)
        Me.PitSumHeaderLabel.Name = "PitSumHeaderLabel"
        Me.PitSumHeaderLabel.Size = New System.Drawing.Size(128, 23)
        Me.PitSumHeaderLabel.TabIndex = 12
        Me.PitSumHeaderLabel.Text = "Pitching Summary:"
        Me.PitSumHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FldSumErrorLabel
        '
        Me.FldSumErrorLabel.Location = New System.Drawing.Point(236, 200)
        Me.FldSumErrorLabel.Name = "FldSumErrorLabel"
        Me.FldSumErrorLabel.Size = New System.Drawing.Size(120, 23)
        Me.FldSumErrorLabel.TabIndex = 17
        Me.FldSumErrorLabel.Text = "0"
        Me.FldSumErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FldSumRecordLabel
        '
        Me.FldSumRecordLabel.Location = New System.Drawing.Point(136, 200)
        Me.FldSumRecordLabel.Name = "FldSumRecordLabel"
        Me.FldSumRecordLabel.Size = New System.Drawing.Size(100, 23)
        Me.FldSumRecordLabel.TabIndex = 16
        Me.FldSumRecordLabel.Text = "0"
        Me.FldSumRecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FldSumHeaderLabel
        '
        Me.FldSumHeaderLabel.Location = New System.Drawing.Point(8, 200)
        Me.FldSumHeaderLabel.Name = "FldSumHeaderLabel"
        Me.FldSumHeaderLabel.Size = New System.Drawing.Size(128, 23)
        Me.FldSumHeaderLabel.TabIndex = 15
        Me.FldSumHeaderLabel.Text = "Fielding Summary:"
        Me.FldSumHeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImportSeasonButton
        '
        Me.ImportSeasonButton.Location = New System.Drawing.Point(192, 48)
        Me.ImportSeasonButton.Name = "ImportSeasonButton"
        Me.ImportSeasonButton.Size = New System.Drawing.Size(160, 23)
        Me.ImportSeasonButton.TabIndex = 18
        Me.ImportSeasonButton.Text = "Import Stats From DALTETEC"
        '
        'SelectSeasonButton
        '
        Me.SelectSeasonButton.Location = New System.Drawing.Point(8, 48)
        Me.SelectSeasonButton.Name = "SelectSeasonButton"
        Me.SelectSeasonButton.Size = New System.Drawing.Size(160, 23)
        Me.SelectSeasonButton.TabIndex = 19
        Me.SelectSeasonButton.Text = "Select Season To Import"
        '
        'OpenSeasonDialog
        '
        Me.OpenSeasonDialog.DefaultExt = "STS"
        Me.OpenSeasonDialog.Filter = "DALTETEC Stat Summary|*.STS"
        Me.OpenSeasonDialog.Title = "Select Season To Import"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(288, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(68, 20)
        Me.TextBox1.TabIndex = 21
        Me.TextBox1.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(242, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "DB ID:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightBlue
        Me.Panel1.Location = New System.Drawing.Point(13, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(25, 25)
        Me.Panel1.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(44, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Ready To Import"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(165, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Loading/Writing Records"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.Location = New System.Drawing.Point(134, 240)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(25, 25)
        Me.Panel2.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(328, 246)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Done"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGreen
        Me.Panel3.Location = New System.Drawing.Point(297, 240)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(25, 25)
        Me.Panel3.TabIndex = 26
        '
        'ImportSeasonForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 277)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SelectSeasonButton)
        Me.Controls.Add(Me.ImportSeasonButton)
        Me.Controls.Add(Me.FldSumErrorLabel)
        Me.Controls.Add(Me.FldSumRecordLabel)
        Me.Controls.Add(Me.FldSumHeaderLabel)
        Me.Controls.Add(Me.PitSumErrorLabel)
        Me.Controls.Add(Me.PitSumRecordLabel)
        Me.Controls.Add(Me.PitSumHeaderLabel)
        Me.Controls.Add(Me.BatSumErrorLabel)
        Me.Controls.Add(Me.BatSumRecordLabel)
        Me.Controls.Add(Me.BatSumHeaderLabel)
        Me.Controls.Add(Me.StatSumErrorLabel)
        Me.Controls.Add(Me.StatSumRecordLabel)
        Me.Controls.Add(Me.StatSumHeaderLabel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DatasetNameBox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ImportSeasonForm"
        Me.ShowInTaskbar = False
        Me.Text = "Import Season"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
