Partial Public Class ViewSeasonForm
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
    Friend WithEvents StatSummaryRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ViewPitchingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ViewFieldingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ViewBattingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents DataListView As System.Windows.Forms.ListView
    Friend WithEvents RefreshDataButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.StatSummaryRadio = New System.Windows.Forms.RadioButton
        Me.ViewBattingRadio = New System.Windows.Forms.RadioButton
        Me.ViewPitchingRadio = New System.Windows.Forms.RadioButton
        Me.ViewFieldingRadio = New System.Windows.Forms.RadioButton
        Me.DataListView = New System.Windows.Forms.ListView
        Me.RefreshDataButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'StatSummaryRadio
        '
        Me.StatSummaryRadio.Checked = True
        Me.StatSummaryRadio.Location = New System.Drawing.Point(8, 8)
        Me.StatSummaryRadio.Name = "StatSummaryRadio"
        Me.StatSummaryRadio.Size = New System.Drawing.Size(184, 24)
        Me.StatSummaryRadio.TabIndex = 0
        Me.StatSummaryRadio.TabStop = True
        Me.StatSummaryRadio.Text = "View Stat Summary Table"
        '
        'ViewBattingRadio
        '
        Me.ViewBattingRadio.Location = New System.Drawing.Point(200, 8)
        Me.ViewBattingRadio.Name = "ViewBattingRadio"
        Me.ViewBattingRadio.Size = New System.Drawing.Size(184, 24)
        Me.ViewBattingRadio.TabIndex = 1
        Me.ViewBattingRadio.Text = "View Batting Table"
        '
        'ViewPitchingRadio
        '
        Me.ViewPitchingRadio.Location = New System.Drawing.Point(392, 8)
        Me.ViewPitchingRadio.Name = "ViewPitchingRadio"
        Me.ViewPitchingRadio.Size = New System.Drawing.Size(184, 24)
        Me.ViewPitchingRadio.TabIndex = 2
        Me.ViewPitchingRadio.Text = "View Pitching Table"
        '
        'ViewFieldingRadio
        '
        Me.ViewFieldingRadio.Location = New System.Drawing.Point(584, 8)
        Me.ViewFieldingRadio.Name = "ViewFieldingRadio"
        Me.ViewFieldingRadio.Size = New System.Drawing.Size(184, 24)
        Me.ViewFieldingRadio.TabIndex = 3
        Me.ViewFieldingRadio.Text = "View Fielding Table"
        '
        'DataListView
        '
        Me.DataListView.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataListView.FullRowSelect = True
        Me.DataListView.Location = New System.Drawing.Point(0, 35)
        Me.DataListView.Name = "DataListView"
        Me.DataListView.Size = New System.Drawing.Size(864, 440)
        Me.DataListView.TabIndex = 4
        Me.DataListView.View = System.Windows.Forms.View.Details
        '
        'RefreshDataButton
        '
        Me.RefreshDataButton.Location = New System.Drawing.Point(776, 8)
        Me.RefreshDataButton.Name = "RefreshDataButton"
        Me.RefreshDataButton.Size = New System.Drawing.Size(80, 23)
        Me.RefreshDataButton.TabIndex = 5
        Me.RefreshDataButton.Text = "View Data"
        '
        'ViewSeasonForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(864, 475)
        Me.Controls.Add(Me.RefreshDataButton)
        Me.Controls.Add(Me.DataListView)
        Me.Controls.Add(Me.ViewFieldingRadio)
        Me.Controls.Add(Me.ViewPitchingRadio)
        Me.Controls.Add(Me.ViewBattingRadio)
        Me.Controls.Add(Me.StatSummaryRadio)
        Me.Name = "ViewSeasonForm"
        Me.ShowInTaskbar = False
        Me.Text = "View Season"
        Me.ResumeLayout(False)

    End Sub

End Class
