Partial Public Class App1
    Inherits System.Windows.Forms.Form

#Region "InitComponents Continued"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(App1))
        Me.Label39.Location = New System.Drawing.Point(20, 68)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(457, 20)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "2. 为什么我无法直接在调整器中创建还原点？"
        Me.Solution1.Location = New System.Drawing.Point(700, 12)
        Me.Solution1.Margin = New System.Windows.Forms.Padding(4)
        Me.Solution1.Name = "Solution1"
        Me.Solution1.Size = New System.Drawing.Size(105, 38)
        Me.Solution1.TabIndex = 1
        Me.Solution1.Text = "Solution"
        Me.Solution1.UseVisualStyleBackColor = True
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 22)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(211, 20)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "1. 调整未应用？"
        Me.About.BackColor = System.Drawing.Color.White
        Me.About.Controls.Add(Me.LinkLabel5)
        Me.About.Controls.Add(Me.LinkLabel7)
        Me.About.Controls.Add(Me.LinkLabel4)
        Me.About.Controls.Add(Me.LinkLabel6)
        Me.About.Controls.Add(Me.LinkLabel2)
        Me.About.Controls.Add(Me.LinkLabel1)
        Me.About.Controls.Add(Me.Label47)
        Me.About.Controls.Add(Me.Label43)
        Me.About.Controls.Add(Me.Label42)
        Me.About.Controls.Add(Me.Label29)
        Me.About.Controls.Add(Me.Label28)
        Me.About.Controls.Add(Me.Label10)
        Me.About.Controls.Add(Me.RichTextBox2)
        Me.About.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.About.Location = New System.Drawing.Point(4, 29)
        Me.About.Margin = New System.Windows.Forms.Padding(2)
        Me.About.Name = "About"
        Me.About.Size = New System.Drawing.Size(838, 609)
        Me.About.TabIndex = 14
        Me.About.Text = "About"
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.Location = New System.Drawing.Point(428, 561)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(210, 20)
        Me.LinkLabel5.TabIndex = 3
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "报告错误/功能请求"
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Font = New System.Drawing.Font("Segoe UI Semilight", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel7.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel7.Location = New System.Drawing.Point(712, 14)
        Me.LinkLabel7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(103, 28)
        Me.LinkLabel7.TabIndex = 3
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Changelog"
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.Location = New System.Drawing.Point(278, 561)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(132, 20)
        Me.LinkLabel4.TabIndex = 3
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "检查更新"
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel6.Location = New System.Drawing.Point(174, 561)
        Me.LinkLabel6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(86, 20)
        Me.LinkLabel6.TabIndex = 3
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Home Page"
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.Location = New System.Drawing.Point(104, 521)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(84, 20)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Alex Developer"
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(104, 485)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(132, 20)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Sample Publisher"
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(412, 561)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 20)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "|"
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(262, 561)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 20)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "|"
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(19, 561)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(148, 20)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "反馈与支持："
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(19, 521)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 20)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "开发者："
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 485)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 20)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "发行商："
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label10.Location = New System.Drawing.Point(16, 14)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(309, 28)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Ultimate Windows Tweaker 3.0.0.0"
        Me.RichTextBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RichTextBox2.Location = New System.Drawing.Point(19, 55)
        Me.RichTextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(798, 410)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        Me.Button1.AutoSize = True
        Me.Button1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(965, 685)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 38)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "应用调整"
        Me.ToolTip12.SetToolTip(Me.Button1, "仅适用于当前查看的部分")
        Me.Button1.UseVisualStyleBackColor = False
        Me.OpenFileDialog1.Filter = "位图|*.bmp"
        Me.ToolTip12.Active = False
        Me.ToolTip12.AutoPopDelay = 10000
        Me.ToolTip12.InitialDelay = 500
        Me.ToolTip12.IsBalloon = True
        Me.ToolTip12.ReshowDelay = 100
        Me.ToolTip12.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip12.ToolTipTitle = "What is this?"
        Me.Button3.AutoSize = True
        Me.Button3.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(855, 685)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 38)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button5.AutoSize = True
        Me.Button5.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(248, 685)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(169, 38)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Create Restore Point"
        Me.Button5.UseVisualStyleBackColor = False
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Ultimate Windows Tweaker 4"
        Me.NotifyIcon1.Visible = True
        Me.Timer1.Interval = 3000
        Me.tooltip.AutoEllipsis = True
        Me.tooltip.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tooltip.Location = New System.Drawing.Point(249, 652)
        Me.tooltip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tooltip.Name = "tooltip"
        Me.tooltip.Size = New System.Drawing.Size(841, 19)
        Me.tooltip.TabIndex = 5
        Me.tooltip.Text = "Alex Developer"
        Me.ExecutiveInfoBar.AutoSize = True
        Me.ExecutiveInfoBar.BackColor = System.Drawing.Color.DodgerBlue
        Me.ExecutiveInfoBar.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.ExecutiveInfoBar.FlatAppearance.BorderSize = 0
        Me.ExecutiveInfoBar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.ExecutiveInfoBar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.ExecutiveInfoBar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExecutiveInfoBar.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExecutiveInfoBar.ForeColor = System.Drawing.Color.White
        Me.ExecutiveInfoBar.Location = New System.Drawing.Point(439, 685)
        Me.ExecutiveInfoBar.Margin = New System.Windows.Forms.Padding(2)
        Me.ExecutiveInfoBar.Name = "ExecutiveInfoBar"
        Me.ExecutiveInfoBar.Size = New System.Drawing.Size(169, 38)
        Me.ExecutiveInfoBar.TabIndex = 4
        Me.ExecutiveInfoBar.Text = "Extended Info Bar"
        Me.ExecutiveInfoBar.UseVisualStyleBackColor = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1100, 730)
        Me.Controls.Add(Me.tooltip)
        Me.Controls.Add(Me.ExecutiveInfoBar)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "App1"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ultimate Windows Tweaker 5.2"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.SysInfo.ResumeLayout(False)
        Me.SysInfo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Taskbar1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.val, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slide5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slide4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slide3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slide2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slide11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slide1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.delaytime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rightmargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leftmargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bottommargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topmargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.minthumbnail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxthumbnail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.FileExplorer.ResumeLayout(False)
        Me.FileExplorer.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.UniversalUI.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.setNotifDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.notificationsdisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.slideshowdura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Windows_10.ResumeLayout(False)
        Me.Windows_10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.ThisPc.ResumeLayout(False)
        Me.ThisPc.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.OtherCustomizationTweaks.ResumeLayout(False)
        Me.OtherCustomizationTweaks.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserAccounts.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Performance.ResumeLayout(False)
        Me.Performance.PerformLayout()
        CType(Me.third, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.second, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.first, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.thirdbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secondbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.firstbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Privacy.ResumeLayout(False)
        Me.Privacy.PerformLayout()
        Me.Security.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.IE.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MicrosoftEdge.ResumeLayout(False)
        Me.MicrosoftEdge.PerformLayout()
        CType(Me.TextHideDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextShowDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPreShowDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPreHideDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UniversalApps.ResumeLayout(False)
        Me.UniversalApps.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.currenticonsize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconsize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DesktopContextMenu.ResumeLayout(False)
        Me.DesktopContextMenu.PerformLayout()
        Me.DesktopContextMenu2.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.OtherContextMenus.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.Additional.ResumeLayout(False)
        Me.Additional.PerformLayout()
        CType(Me.TextScrollWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrollbarwidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.cursorblinkingtime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blinkingcursorwidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TroubleshootUWT.ResumeLayout(False)
        Me.TroubleshootUWT.PerformLayout()
        Me.About.ResumeLayout(False)
        Me.About.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.h.load_resources(Me)
    End Sub

#End Region

End Class
