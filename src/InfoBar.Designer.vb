<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoBar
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
        Me.Description = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Description
        '
        Me.Description.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description.Location = New System.Drawing.Point(0, 0)
        Me.Description.Name = "Description"
        Me.Description.Padding = New System.Windows.Forms.Padding(10)
        Me.Description.Size = New System.Drawing.Size(420, 110)
        Me.Description.TabIndex = 0
        Me.Description.Text = "目前没有任何内容可显示。只需将鼠标悬停在支持的调整上即可查看其描述。"
        '
        'InfoBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 110)
        Me.Controls.Add(Me.Description)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "InfoBar"
        Me.ShowInTaskbar = False
        Me.Text = "Extended Info Bar"
        Me.TopMost = True
        Me.ResumeLayout(False)
        ldr.h.load_resources(Me)

    End Sub

    Friend WithEvents Description As System.Windows.Forms.Label
End Class
