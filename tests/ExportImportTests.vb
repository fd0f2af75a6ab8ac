
''' <summary>
''' Export (every section to uwt_*.ini in the folder chosen) and Import (that file back into the
''' controls): a round trip brings back every tick, position, slider and text the sections hold.
''' </summary>
Public Class ExportImportTests
    ''' <summary>Controls on the section pages that Export names none of: program options and one-click tweaks.</summary>
    Private Shared ReadOnly NotExported As String() = {"RestartExpAfter", "DisableUWTClosingPopup", "integratetodesktop", "runonstartup",
        "scrollbarwidth", "cbdefender", "drivescombo", "positioncombo", "EdgeDownloadLocation", "TaskbarContentAlignment", "iconsize", "convertintoTiles"}

    ''' <summary>The check boxes, option buttons, lists, sliders and texts of the seventeen sections Export writes.</summary>
    Private Shared Function SectionControls() As List(Of Control)
        Dim found As New List(Of Control)
        Dim walk As Action(Of Control) = Nothing
        walk = Sub(parent)
                   For Each c As Control In parent.Controls
                       If TypeOf c Is ButtonBase OrElse TypeOf c Is ComboBox OrElse TypeOf c Is TrackBar OrElse TypeOf c Is TextBoxBase Then
                           If Not TypeOf c Is Button AndAlso Not NotExported.Contains(c.Name) Then found.Add(c)
                       ElseIf Not TypeOf c Is UpDownBase Then
                           walk(c)
                       End If
                   Next
               End Sub
        For Each page In {App.Taskbar1, App.FileExplorer, App.UniversalUI, App.Windows_10, App.ThisPc, App.UserAccounts, App.Performance,
                          App.Security, App.Privacy, App.IE, App.UniversalApps, App.DesktopContextMenu, App.DesktopContextMenu2,
                          App.OtherContextMenus, App.Additional, App.MicrosoftEdge, App.OtherCustomizationTweaks}
            walk(page)
        Next
        Return found
    End Function

    ''' <summary>
    ''' Sets every section control to the state exported (exported = True) or to another one. Ticks
    ''' follow the parity of the box's name length, so of two keys where one ends the other
    ''' ("regedit", "disableregedit") one is ticked and the other is not.
    ''' </summary>
    Private Shared Sub SetState(exported As Boolean)
        For Each c In SectionControls()
            If TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = (c.Name.Length Mod 2 = 1) = exported
            ElseIf TypeOf c Is RadioButton Then
                CType(c, RadioButton).Checked = If(exported, {"DDcopy", "DownloadsFE"}, {"DDmove", "ThisPCFE"}).Contains(c.Name)
            ElseIf TypeOf c Is ComboBox Then
                Dim list = CType(c, ComboBox)
                list.SelectedItem = list.Items(If(exported, list.Items.Count - 1, 0))
            ElseIf TypeOf c Is TrackBar Then
                Dim bar = CType(c, TrackBar)
                bar.Value = If(exported, bar.Minimum + (bar.Maximum - bar.Minimum) \ 3, bar.Minimum)
            Else
                c.Text = If(exported, "uwt" & c.Name, "")
            End If
        Next
        ' The home page the program reads at start holds an "=" of its own.
        If exported Then App.homepage.Text = "http://go.microsoft.com/fwlink/p/?LinkId=255141"
        ' The Windows 11 page makes the power-menu boxes follow hideall, as a user ticking it sees.
        App.hideall.Checked = Not App.hideall.Checked
        App.hideall.Checked = Not App.hideall.Checked
    End Sub

    Private Shared Function State() As Dictionary(Of String, Object)
        Return SectionControls().ToDictionary(Function(c) c.Name, Function(c) CallByName(c, If(TypeOf c Is ComboBox, "SelectedItem",
            If(TypeOf c Is TrackBar, "Value", If(TypeOf c Is TextBoxBase, "Text", "Checked"))), CallType.Get))
    End Function

    ''' <summary>
    ''' Presses Export and, while its folder dialog is open, selects the folder in the dialog's tree
    ''' and presses OK, as a user would.
    ''' </summary>
    Private Shared Sub ExportTo(folder As String)
        Dim field = Function(owner As Object, name As String) owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(owner)
        Dim answer As EventHandler = Sub(sender, e)
                                         For Each form In Application.OpenForms.Cast(Of Form).ToList()
                                             Dim dialog = TryCast(field(form, "owner"), FolderBrowserDialog)
                                             If dialog Is Nothing OrElse Not form.Visible Then Continue For
                                             Dim tree = field(dialog, "folderBrowserTreeView")
                                             tree.GetType().GetProperty("SelectedPath").SetValue(tree, folder)
                                             CType(field(dialog, If(dialog.SelectedPath = folder, "okButton", "cancelButton")), Button).PerformClick()
                                         Next
                                     End Sub
        Ui(Sub()
               AddHandler Application.Idle, answer
               Try
                   App.Export.PerformClick()
               Finally
                   RemoveHandler Application.Idle, answer
               End Try
           End Sub)
    End Sub

    Private Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Path.GetRandomFileName())).FullName
    End Function

    <Fact>
    Public Sub ExportWithNothingChosenInTheListsAsAtStartWritesEverySection()
        Dim folder = NewFolder()
        Ui(Sub()
               ShowPage("sideadditional", "Additional")
               ' As at start: nothing chosen in these two lists.
               App.ComboBox3.SelectedIndex = -1
               App.ComboBox1.SelectedIndex = -1
           End Sub)
        Dim shown = ToolTests.MessagesDuring(Sub() ExportTo(folder))
        Dim ini = Directory.GetFiles(folder, "uwt_*.ini").Single()
        ' The message comes only once the last section is written.
        Assert.Equal({"Export successful at " & folder & "\" & Path.GetFileName(ini)}, shown)
        Dim lines = File.ReadAllLines(ini)
        Assert.Contains("ComboBox3=", lines)
        Assert.Contains("ComboBox1=", lines)
    End Sub

    <Fact>
    Public Sub ExportThenImportBringsBackEveryTickPositionSliderAndText()
        Dim folder = NewFolder()
        Ui(Sub()
               ShowPage("sideadditional", "Additional")
               SetState(True)
           End Sub)
        Dim exported = Ui(Function() State())
        ExportTo(folder)
        Dim ini = Directory.GetFiles(folder, "uwt_*.ini").Single()
        Ui(Sub() SetState(False))
        ' Not now: the controls alone are what the round trip must bring back.
        MessageBoxAnswer = DialogResult.No
        Try
            ImportFile(ini)
        Finally
            MessageBoxAnswer = DialogResult.OK
        End Try
        Dim imported = Ui(Function() State())
        Dim lost = exported.Keys.Where(Function(name) Not Object.Equals(exported(name), imported(name))).Select(Function(name) $"{name}: {exported(name)} -> {imported(name)}")
        Assert.True(Not lost.Any(), String.Join("; ", lost))
    End Sub
End Class
