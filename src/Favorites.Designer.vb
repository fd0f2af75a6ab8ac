<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Favorites
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListView1 = New ListView()
        Me.ListView2 = New ListView()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Button3 = New Button()
        MyBase.SuspendLayout()
        ListView1.FullRowSelect = True
        ListView1.LabelWrap = False
        ListView1.Location = New Point(17, 12)
        ListView1.MultiSelect = False
        ListView1.Name = "ListView1"
        ListView1.Scrollable = False
        ListView1.Size = New Size(183, 231)
        ListView1.TabIndex = 0
        ListView1.UseCompatibleStateImageBehavior = False
        ListView1.View = View.List
        ListView2.FullRowSelect = True
        ListView2.Location = New Point(331, 12)
        ListView2.Name = "ListView2"
        ListView2.Scrollable = False
        ListView2.Size = New Size(183, 231)
        ListView2.TabIndex = 1
        ListView2.UseCompatibleStateImageBehavior = False
        ListView2.View = View.List
        Me.Button1.Location = New Point(222, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New Size(87, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "添加 ->"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button2.Location = New Point(222, 151)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New Size(87, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "移除 ->"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button3.BackColor = Color.Salmon
        Me.Button3.FlatAppearance.MouseOverBackColor = Color.Red
        Me.Button3.FlatStyle = FlatStyle.Flat
        Me.Button3.ForeColor = SystemColors.ButtonHighlight
        Me.Button3.Location = New Point(203, 252)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New Size(121, 40)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "应用 && 关闭"
        Me.Button3.UseVisualStyleBackColor = False
        MyBase.AutoScaleDimensions = New SizeF(7.0!, 15.0!)
        MyBase.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.White
        MyBase.ClientSize = New Size(526, 305)
        MyBase.Controls.Add(Me.Button3)
        MyBase.Controls.Add(Me.Button2)
        MyBase.Controls.Add(Me.Button1)
        MyBase.Controls.Add(Me.ListView2)
        MyBase.Controls.Add(Me.ListView1)
        Me.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, 0)
        MyBase.FormBorderStyle = FormBorderStyle.FixedDialog
        MyBase.MaximizeBox = False
        Me.Name = "收藏夹"
        MyBase.ShowIcon = False
        MyBase.ShowInTaskbar = False
        MyBase.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "收藏夹"
        MyBase.ResumeLayout(False)
        Call ldr.h.load_resources(Me)
    End Sub
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ListView2 As ListView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
End Class
