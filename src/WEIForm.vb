' Shows the subscores from the newest formal WinSAT assessment on a gradient-painted form. On
' load, LoadScores finds the newest matching XML in the WinSAT data store and copies five score
' elements into labels. It then parses those labels back into numbers and moves the baseScore
' label beside the lowest one. The button reruns a formal assessment, but only on AC power, and
' calls LoadScores again once it finishes.
Imports System.IO
Imports System.Drawing.Drawing2D

Public Class WEIForm
    Private Sub WEIForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadScores()
    End Sub

    ''' <summary>
    ''' Runs on every repaint and covers the whole client area with a diagonal gradient; Using
    ''' disposes the brush after each paint.
    ''' </summary>
    Private Sub WEIForm_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Using br As New LinearGradientBrush(Me.ClientRectangle, Color.RoyalBlue, Color.DodgerBlue, LinearGradientMode.ForwardDiagonal)

            e.Graphics.FillRectangle(br, Me.ClientRectangle)
        End Using
    End Sub

    Sub LoadScores()
        ' With this in place, a failing step such as a missing folder, a missing element or
        ' non-numeric text is skipped and the next statement runs, so the affected labels keep
        ' their earlier text.
        On Error Resume Next
        ' Directory to search
        Dim rootDirectory As String = Environment.ExpandEnvironmentVariables("%windir%\Performance\WinSAT\DataStore")
        Dim di = New DirectoryInfo(rootDirectory)

        ' Find newest *Formal*.xml file
        Dim files = di.GetFiles("*Formal*.xml")

        ' Use ordering + Linq.First().
        Dim orderedFiles = files.OrderByDescending(Function(f) f.LastWriteTime)
        ' With no matching files, the method returns before any label is changed.
        If orderedFiles.Count = 0 Then
            Return
        End If

        Dim newestFile = orderedFiles.First()

        ' The file is chosen by LastWriteTime, but the label shows its CreationTime.
        Label6.Text = "最后更新：" & newestFile.CreationTime.ToString 'Get date and time an assessment was last made

        Dim xmlDoc As XDocument = XDocument.Load(newestFile.FullName)

        ' Descendants(...).First takes the first element with that name at any depth of the XML.
        Dim MemoryScore As XElement = xmlDoc.Descendants("MemoryScore").First
        Memory.Text = MemoryScore.Value
        Dim ProcessorScore As XElement = xmlDoc.Descendants("CpuScore").First
        Processor.Text = ProcessorScore.Value
        Dim GraphicsScore As XElement = xmlDoc.Descendants("GraphicsScore").First
        Graphics.Text = GraphicsScore.Value
        Dim PrimaryHardDriveScore As XElement = xmlDoc.Descendants("DiskScore").First
        PrimaryHardDrive.Text = PrimaryHardDriveScore.Value
        Dim GamingScore As XElement = xmlDoc.Descendants("GamingScore").First
        DesktopGraphics.Text = GamingScore.Value

        ' ---------

        Dim ProcessorValue As Double = Me.Processor.Text
        Dim MemoryValue As Double = Me.Memory.Text
        Dim GraphicsValue As Double = Me.Graphics.Text
        Dim PrimaryHardDriveValue As Double = Me.PrimaryHardDrive.Text
        Dim DesktopGraphicsValue As Double = Me.DesktopGraphics.Text

        ' These values come back from the label text, not from the XML elements directly.
        Dim SubScores As New List(Of Double)
        SubScores.Add(ProcessorValue)
        SubScores.Add(MemoryValue)
        SubScores.Add(GraphicsValue)
        SubScores.Add(PrimaryHardDriveValue)
        SubScores.Add(DesktopGraphicsValue)

        ' After an ascending sort, Item(0) is the minimum; for 7.1, 5.9, 8.0, 6.3, 7.4 it is 5.9
        ' (memory). On a tie, the first matching branch wins, in the order processor, memory,
        ' graphics, disk, gaming.
        SubScores.Sort()

        If SubScores.Item(0) = ProcessorValue Then 'Sets base score to where the lowest subscore is
            ' With Processor at X 230 and width 55, the label moves to X 290 (230 + 55 + 5) on the
            ' processor row.
            Me.baseScore.Location = New Point(Me.Processor.Location.X + Me.Processor.Size.Width + 5, Me.Processor.Location.Y)
        ElseIf SubScores.Item(0) = MemoryValue Then
            Me.baseScore.Location = New Point(Me.Memory.Location.X + Me.Memory.Size.Width + 5, Me.Memory.Location.Y)
        ElseIf SubScores.Item(0) = GraphicsValue Then
            Me.baseScore.Location = New Point(Me.Graphics.Location.X + Me.Graphics.Size.Width + 5, Me.Graphics.Location.Y)
        ElseIf SubScores.Item(0) = PrimaryHardDriveValue Then
            Me.baseScore.Location = New Point(Me.PrimaryHardDrive.Location.X + Me.PrimaryHardDrive.Size.Width + 5, Me.PrimaryHardDrive.Location.Y)
        ElseIf SubScores.Item(0) = DesktopGraphicsValue Then
            Me.baseScore.Location = New Point(Me.DesktopGraphics.Location.X + Me.DesktopGraphics.Size.Width + 5, Me.DesktopGraphics.Location.Y)
        End If
        Me.baseScore.Text = "Base Score"

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shell waits (True) until cmd and winsat exit, blocking the form, so LoadScores reads the
        ' files that run writes.
        If SystemInformation.PowerStatus.PowerLineStatus = System.Windows.Forms.PowerLineStatus.Online Then
            Shell("cmd.exe /c winsat formal -restart", AppWinStyle.NormalFocus, True)
            LoadScores()
        Else
            MsgBox("请插入系统并重试。只有在设备插入电源时才能计算 WEI。", vbExclamation, "UWT 4")
        End If
    End Sub
End Class
