Partial Class App1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Performance.Location = New System.Drawing.Point(4, 29)
        Me.Performance.Margin = New System.Windows.Forms.Padding(4)
        Me.Performance.Name = "Performance"
        Me.Performance.Size = New System.Drawing.Size(838, 609)
        Me.Performance.TabIndex = 13
        Me.Performance.Text = "Performance Tweaks"
        '
        'Privacy
        '
        Me.Privacy.BackColor = System.Drawing.Color.White
        Me.Privacy.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Privacy.Location = New System.Drawing.Point(4, 29)
        Me.Privacy.Margin = New System.Windows.Forms.Padding(4)
        Me.Privacy.Name = "Privacy"
        Me.Privacy.Size = New System.Drawing.Size(838, 609)
        Me.Privacy.TabIndex = 25
        Me.Privacy.Text = "Privacy"
        '
        'Security
        '
        Me.Security.BackColor = System.Drawing.Color.White
        Me.Security.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Security.Location = New System.Drawing.Point(4, 29)
        Me.Security.Margin = New System.Windows.Forms.Padding(4)
        Me.Security.Name = "Security"
        Me.Security.Size = New System.Drawing.Size(838, 609)
        Me.Security.TabIndex = 10
        Me.Security.Text = "Security Settings"
        '
        'IE
        '
        Me.IE.BackColor = System.Drawing.Color.White
        Me.IE.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.IE.Location = New System.Drawing.Point(4, 29)
        Me.IE.Margin = New System.Windows.Forms.Padding(4)
        Me.IE.Name = "IE"
        Me.IE.Size = New System.Drawing.Size(838, 609)
        Me.IE.TabIndex = 15
        Me.IE.Text = "Internet Explorer"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'MicrosoftEdge
        '
        Me.MicrosoftEdge.BackColor = System.Drawing.Color.White
        Me.MicrosoftEdge.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MicrosoftEdge.Location = New System.Drawing.Point(4, 29)
        Me.MicrosoftEdge.Margin = New System.Windows.Forms.Padding(4)
        Me.MicrosoftEdge.Name = "MicrosoftEdge"
        Me.MicrosoftEdge.Size = New System.Drawing.Size(838, 609)
        Me.MicrosoftEdge.TabIndex = 17
        Me.MicrosoftEdge.Text = "Microsoft Edge"
        '
        'UniversalApps
        '
        Me.UniversalApps.BackColor = System.Drawing.Color.White
        Me.UniversalApps.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UniversalApps.Location = New System.Drawing.Point(4, 29)
        Me.UniversalApps.Margin = New System.Windows.Forms.Padding(4)
        Me.UniversalApps.Name = "UniversalApps"
        Me.UniversalApps.Size = New System.Drawing.Size(838, 609)
        Me.UniversalApps.TabIndex = 18
        Me.UniversalApps.Text = "Universal Apps"
        '
        'DesktopContextMenu
        '
        Me.DesktopContextMenu.BackColor = System.Drawing.Color.White
        Me.DesktopContextMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DesktopContextMenu.Location = New System.Drawing.Point(4, 29)
        Me.DesktopContextMenu.Margin = New System.Windows.Forms.Padding(4)
        Me.DesktopContextMenu.Name = "DesktopContextMenu"
        Me.DesktopContextMenu.Size = New System.Drawing.Size(838, 609)
        Me.DesktopContextMenu.TabIndex = 21
        Me.DesktopContextMenu.Text = "Desktop Context Menu"
    End Sub

End Class
