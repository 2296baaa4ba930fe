<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataLocationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.WebLocationLabel = New System.Windows.Forms.Label
        Me.DATLocationLabel = New System.Windows.Forms.Label
        Me.ButtonDone = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.MDBLocationLabel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.WebChangeDir = New System.Windows.Forms.Label
        Me.DATChangeDir = New System.Windows.Forms.Label
        Me.MDBChangeDir = New System.Windows.Forms.Label
        Me.GetFolderBox = New System.Windows.Forms.FolderBrowserDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(401, 59)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Website Location:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(401, 59)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ".DAT Location:"
        '
        'WebLocationLabel
        '
        Me.WebLocationLabel.AutoEllipsis = True
        Me.WebLocationLabel.BackColor = System.Drawing.Color.Silver
        Me.WebLocationLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebLocationLabel.Location = New System.Drawing.Point(12, 22)
        Me.WebLocationLabel.Name = "WebLocationLabel"
        Me.WebLocationLabel.Size = New System.Drawing.Size(401, 46)
        Me.WebLocationLabel.TabIndex = 2
        Me.WebLocationLabel.Text = "Undefined"
        '
        'DATLocationLabel
        '
        Me.DATLocationLabel.AutoEllipsis = True
        Me.DATLocationLabel.BackColor = System.Drawing.Color.Silver
        Me.DATLocationLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DATLocationLabel.Location = New System.Drawing.Point(12, 85)
        Me.DATLocationLabel.Name = "DATLocationLabel"
        Me.DATLocationLabel.Size = New System.Drawing.Size(401, 46)
        Me.DATLocationLabel.TabIndex = 3
        Me.DATLocationLabel.Text = "Undefined"
        '
        'ButtonDone
        '
        Me.ButtonDone.Location = New System.Drawing.Point(125, 212)
        Me.ButtonDone.Name = "ButtonDone"
        Me.ButtonDone.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDone.TabIndex = 4
        Me.ButtonDone.Text = "Done"
        Me.ButtonDone.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(228, 212)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 5
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'MDBLocationLabel
        '
        Me.MDBLocationLabel.AutoEllipsis = True
        Me.MDBLocationLabel.BackColor = System.Drawing.Color.Silver
        Me.MDBLocationLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDBLocationLabel.Location = New System.Drawing.Point(12, 148)
        Me.MDBLocationLabel.Name = "MDBLocationLabel"
        Me.MDBLocationLabel.Size = New System.Drawing.Size(401, 46)
        Me.MDBLocationLabel.TabIndex = 7
        Me.MDBLocationLabel.Text = "Undefined"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(401, 59)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Database Location:"
        '
        'WebChangeDir
        '
        Me.WebChangeDir.AutoSize = True
        Me.WebChangeDir.BackColor = System.Drawing.Color.LightGray
        Me.WebChangeDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WebChangeDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebChangeDir.Location = New System.Drawing.Point(187, 9)
        Me.WebChangeDir.Name = "WebChangeDir"
        Me.WebChangeDir.Size = New System.Drawing.Size(133, 13)
        Me.WebChangeDir.TabIndex = 8
        Me.WebChangeDir.Text = "Change Website Directory"
        '
        'DATChangeDir
        '
        Me.DATChangeDir.AutoSize = True
        Me.DATChangeDir.BackColor = System.Drawing.Color.LightGray
        Me.DATChangeDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DATChangeDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DATChangeDir.Location = New System.Drawing.Point(186, 72)
        Me.DATChangeDir.Name = "DATChangeDir"
        Me.DATChangeDir.Size = New System.Drawing.Size(118, 13)
        Me.DATChangeDir.TabIndex = 9
        Me.DATChangeDir.Text = "Change .DAT Directory"
        '
        'MDBChangeDir
        '
        Me.MDBChangeDir.AutoSize = True
        Me.MDBChangeDir.BackColor = System.Drawing.Color.LightGray
        Me.MDBChangeDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MDBChangeDir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDBChangeDir.Location = New System.Drawing.Point(186, 135)
        Me.MDBChangeDir.Name = "MDBChangeDir"
        Me.MDBChangeDir.Size = New System.Drawing.Size(140, 13)
        Me.MDBChangeDir.TabIndex = 10
        Me.MDBChangeDir.Text = "Change Database Directory"
        '
        'DataLocationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 241)
        Me.ControlBox = False
        Me.Controls.Add(Me.MDBLocationLabel)
        Me.Controls.Add(Me.DATLocationLabel)
        Me.Controls.Add(Me.WebLocationLabel)
        Me.Controls.Add(Me.MDBChangeDir)
        Me.Controls.Add(Me.DATChangeDir)
        Me.Controls.Add(Me.WebChangeDir)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonDone)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DataLocationForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Setup Export Data Directories"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WebLocationLabel As System.Windows.Forms.Label
    Friend WithEvents DATLocationLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonDone As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents MDBLocationLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WebChangeDir As System.Windows.Forms.Label
    Friend WithEvents DATChangeDir As System.Windows.Forms.Label
    Friend WithEvents MDBChangeDir As System.Windows.Forms.Label
    Friend WithEvents GetFolderBox As System.Windows.Forms.FolderBrowserDialog
End Class
