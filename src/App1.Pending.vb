Imports Microsoft.Win32

' Empty declarations that let the build compile until the issues that fill them land:
' "Apply tweaks" and "App1's Load and its unhandled events".
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    Public Sub TabPerformance()
    End Sub

    Public Sub TabPrivacy()
    End Sub

    Public Sub TabSecurity()
    End Sub

    Public Sub TabAdditional()
    End Sub

    Public Sub TabDCM()
    End Sub

    Private Function reg3DBuilder(extension As String) As RegistryKey
        Return Nothing
    End Function

    Private Sub CreateNewMenu(extension As String)
    End Sub

    Private Sub DeleteNewMenu(extension As String)
    End Sub
End Class

Public Class InfoBar
    Inherits System.Windows.Forms.Form
    Friend Description As New System.Windows.Forms.Label()
End Class

Public Class WhatNew
    Inherits System.Windows.Forms.Form
End Class
