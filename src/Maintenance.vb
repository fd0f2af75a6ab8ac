' Offers two maintenance actions: opening the Windows system protection dialog, where restore
' points are made, and checking for a newer release. The update check downloads a text file
' holding the latest version string and compares it with the running assembly version. When they
' differ, it offers to open the download page, then deletes the downloaded file. Any exception
' along the way is shown in a message box.
Imports System.Net

Public Class Maintenance

    Public Shared Sub CreateSystemRestorePoint()
        Process.Start("SystemPropertiesProtection")
    End Sub

    Public Sub CheckForUpdates()
        Try
            If My.Computer.Network.IsAvailable Then
                App1.NotifyIcon1.ShowBalloonTip(6000, "请稍候...", "在我们检查更新之前，您可以继续使用 UWT。", ToolTipIcon.Info)
                ' TLS 1.2 replaces the process-wide protocol setting before the HTTPS download.
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                ' True overwrites a copy left behind by an earlier check that failed before its delete.
                My.Computer.Network.DownloadFile("https://www.downloads.example/uwt5.txt", "C:\uwt4.txt", "", "", False, 100000, True)
                Dim text As String = My.Computer.FileSystem.ReadAllText("C:\uwt4.txt")
                ' Is the latest version? 
                If text.Equals(My.Application.Info.Version.ToString) Then
                    MsgBox("您已使用最新版本！", MsgBoxStyle.Information)
                ElseIf MsgBox("Ultimate Windows Tweaker " & text & " 可供下载！" & Environment.NewLine & Environment.NewLine & "要更新吗？", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Process.Start("http://www.downloads.example/ultimate-windows-tweaker-4-windows-10")
                End If
                My.Computer.FileSystem.DeleteFile("C:\uwt4.txt")
            Else
                MsgBox("网络连接不可用！", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
