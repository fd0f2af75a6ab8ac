''' <summary>
''' Checks that the program starts with its main window visible and its sidebar links shown, and
''' that Apply on the Taskbar page writes SystemTrayChevronVisibility as 0 when the box is ticked
''' and 1 when it is not. All window work runs through Ui on the program's thread, and each registry
''' read happens after that call returns.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub TheProgramShowsItsMainWindowWithTheSidebar()
        Dim links = Ui(Function() App.SplitContainer1.Panel1.Controls.OfType(Of LinkLabel)().Where(Function(l) l.Visible).Select(Function(l) l.Text).ToList())
        Assert.True(Ui(Function() App.Visible))
        Assert.Contains("System Information", links)
        Assert.Contains("Customization", links)
        Assert.Contains("Context Menu", links)
    End Sub

    <Fact>
    Public Sub ApplyOnTheTaskbarPageWritesTheTickedTweak()
        Dim trayNotify = "Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\TrayNotify"
        For Each ticked In {True, False}
            Ui(Sub()
                   ClickLink(App.sidecustomiza)
                   App.TabControl1.SelectedTab = App.Taskbar1
                   App.RemoveShowHiddenIconsArrowButton.Checked = ticked
                   App.Button1.PerformClick()
               End Sub)
            Assert.Equal(If(ticked, 0, 1), Registry.CurrentUser.OpenSubKey(trayNotify).GetValue("SystemTrayChevronVisibility"))
        Next
    End Sub
End Class
