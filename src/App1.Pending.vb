Imports Microsoft.Win32

' Empty declarations that let the build compile until the issue that fills them lands:
' "Apply tweaks".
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
