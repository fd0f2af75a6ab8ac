<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WhatNew
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Changes = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Changes
        '
        Me.Changes.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Changes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Changes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Changes.Location = New System.Drawing.Point(0, 0)
        Me.Changes.Name = "Changes"
        Me.Changes.ReadOnly = True
        Me.Changes.Size = New System.Drawing.Size(560, 360)
        Me.Changes.TabIndex = 0
        Me.Changes.Lines = New String() {
            "Ultimate Windows Tweaker 5 的更改：",
            "",
            "• 新增““Windows 11””页面：任务栏内容对齐方式、恢复 Windows 10 风格的上下文菜单。",
            "• 新增调整：移除““显示隐藏的图标””箭头按钮、禁用登录屏幕模糊、移除双蓝色箭头。",
            "• 新增调整：禁用 Edge 预加载、禁用时间线、在导航窗格中显示 OneDrive。",
            "• 新增调整：自动备份注册表、提高系统还原点创建频率、禁用 Windows 启动声音。",
            "• 系统信息页面新增““收藏夹””，最多可固定 4 个常用页面。",
            "• 新增搜索，可在所有页面中查找调整。",
            "• 新增全部设置的导出和导入。",
            "• 新增““桌面上下文菜单 2””：在桌面右键菜单中添加““设置””子菜单。",
            "• 新增““扩展信息栏””，在单独的小窗口中显示调整的说明。",
            "• 自 4.2 起，““应用调整””只应用当前查看部分的调整。"}
        '
        'WhatNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 360)
        Me.Controls.Add(Me.Changes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "WhatNew"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Changelog"
        Me.ResumeLayout(False)
        ldr.h.load_resources(Me)

    End Sub

    Friend WithEvents Changes As System.Windows.Forms.RichTextBox
End Class
