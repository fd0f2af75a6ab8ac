' Stand-in for the outside ButtonExtended library (no registry serves it): a command-link
' button that shows its text in bold and its explanation below it, with its image (the inherited Image).
Namespace Global.ButtonExtended
    Public Class CommandLink
        Inherits System.Windows.Forms.Button

        Private _explanation As String = ""

        ' The spelling is the one the designer files set.
        Public Property SupplementalExplaination As String
            Get
                Return _explanation
            End Get
            Set(value As String)
                _explanation = If(value, "")
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            e.Graphics.Clear(If(Enabled, BackColor, System.Drawing.SystemColors.Control))
            Dim left As Integer = 8
            If Image IsNot Nothing Then
                e.Graphics.DrawImage(Image, 6, 8, 24, 24)
                left = 36
            End If
            Using bold As New System.Drawing.Font(Font, System.Drawing.FontStyle.Bold)
                Dim titleHeight As Integer = TextRenderer.MeasureText(Text, bold).Height
                TextRenderer.DrawText(e.Graphics, Text, bold, New System.Drawing.Rectangle(left, 6, Width - left - 4, titleHeight), ForeColor, TextFormatFlags.Left Or TextFormatFlags.WordBreak)
                TextRenderer.DrawText(e.Graphics, _explanation, Font, New System.Drawing.Rectangle(left, 8 + titleHeight, Width - left - 4, Height - titleHeight - 10), System.Drawing.SystemColors.GrayText, TextFormatFlags.Left Or TextFormatFlags.WordBreak)
            End Using
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, System.Drawing.SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class
End Namespace
