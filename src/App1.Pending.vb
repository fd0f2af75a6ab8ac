Imports Microsoft.Win32

' Empty declarations that let the build compile until the issue that fills them lands:
' "App1's Load and its unhandled events".
Public Class InfoBar
    Inherits System.Windows.Forms.Form
    Friend Description As New System.Windows.Forms.Label()
End Class

Public Class WhatNew
    Inherits System.Windows.Forms.Form
End Class
