' Shows and edits the Windows OEM support details and the registered owner and organization stored
' under HKEY_LOCAL_MACHINE. On load the text boxes are filled from the registry. The user then
' edits them or picks a logo file, and the apply button writes every box back, so nothing reaches
' the registry until apply is clicked. Both handlers open the keys for writing and so need write
' access to that hive.
Imports Microsoft.Win32

Public Class OEM
    Private Sub close1_Click(sender As Object, e As EventArgs) Handles close1.Click
        Close()
    End Sub 'Close Form
    Private Sub OEM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Back-up Task incase of Error (Activates when something wrong happens)
        On Error Resume Next
        'OEM Info Tab (filling textboxes)
        manufacturer.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").GetValue("Manufacturer", "")
        Model.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").GetValue("Model", "")
        SupportHours.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").GetValue("SupportHours", "")
        SupportPhone.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").GetValue("SupportPhone", "")
        SupportURL.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").GetValue("SupportURL", "")
        logotext.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").GetValue("Logo", "")
        'Logo
        logo.ImageLocation = logotext.Text
        'Registration Info Tab (filling textboxes)
        RegisteredOwner.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).GetValue("RegisteredOwner", "")
        ' These values sit directly on the CurrentVersion key, not a subkey. If the key cannot be
        ' opened, OpenSubKey returns Nothing and the GetValue call fails, which is skipped like
        ' the lines above.
        RegisteredOrganization.Text = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).GetValue("RegisteredOrganization", "")
    End Sub
    Private Sub apply_Click(sender As Object, e As EventArgs) Handles apply.Click
        'OEM Info Tab (writing registry values)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("HelpCustomized", "0", RegistryValueKind.DWord)
        ' Empty boxes are written as empty strings rather than removing the value.
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("Manufacturer", manufacturer.Text, RegistryValueKind.String)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("Model", Model.Text, RegistryValueKind.String)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("SupportHours", SupportHours.Text, RegistryValueKind.String)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("SupportPhone", SupportPhone.Text, RegistryValueKind.String)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("SupportURL", SupportURL.Text, RegistryValueKind.String)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("OEMInformation").SetValue("Logo", logotext.Text, RegistryValueKind.String)
        'Registration Info Tab (writing registry values)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).SetValue("RegisteredOwner", RegisteredOwner.Text, RegistryValueKind.String)
        ' The balloon below, shown with a 10000 millisecond timeout through the NotifyIcon on
        ' App1, is reached only after every write above succeeds.
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).SetValue("RegisteredOrganization", RegisteredOrganization.Text, RegistryValueKind.String)
        'Notify user if successful
        App1.NotifyIcon1.ShowBalloonTip(10000, "成功！", "更改已成功应用！", ToolTipIcon.Info)
    End Sub 'Apply Changes
    Private Sub browse_Click(sender As Object, e As EventArgs) Handles browse.Click
        ' Only an OK result changes anything. The chosen path goes both to the textbox, which
        ' apply later saves, and to the preview.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            logotext.Text = OpenFileDialog1.FileName
            logo.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub 'Browse for File Access Dialog
    Private Sub OEM_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' Fills the whole client area with a diagonal blue gradient on every repaint. The Using
        ' block disposes the brush each time.
        Using g As New System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, Color.RoyalBlue, Color.DodgerBlue, Drawing2D.LinearGradientMode.ForwardDiagonal)
            e.Graphics.FillRectangle(g, ClientRectangle)
        End Using
    End Sub
End Class
