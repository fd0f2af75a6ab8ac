Imports Microsoft.VisualBasic.MyServices
Imports System.Security
Imports System.Drawing.Drawing2D
Imports System.Environment
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Win32

Partial Public Class App1
    Inherits System.Windows.Forms.Form

End Class
