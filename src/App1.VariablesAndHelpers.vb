' Holds the main form's shared state and its helper routines for reading and changing Windows
' settings. Fields set up when the form is built locate the taskbar clock window chain, the system
' drive root, the OS ReleaseId and the favorites registry key. The helpers show the WinSAT score
' in the wei label, flip one bit of the desktop UserPreferencesMask, extract embedded resources to
' files and probe a CLSID registry key. Favorites depend on call order: PrepareList must fill
' TabList before LoadFav, because AddToListBox shows only saved names that match a tab left in
' that list.
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.IO
Imports System.Security
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Xml
Imports System.Xml.Linq
Imports Microsoft.Win32
Partial Public Class App1
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Each lookup searches under the handle found by the one before, so trayclockwclass is found
    ''' only inside traynotifywnd inside shell_traywnd.
    ''' </summary>
    Dim shelltraywnd As Integer = FindWindowEx(0, 0, "shell_traywnd", Nothing)
    Dim traynotifywnd As Integer = FindWindowEx(shelltraywnd, 0, "traynotifywnd", Nothing)
    Dim trayclockwclass As Integer = FindWindowEx(traynotifywnd, 0, "trayclockwclass", Nothing)
    ''' <summary>
    ''' This keeps the root with its separator, e.g. a %SystemDrive% of "C:" gives "C:\", so the later
    ''' paths can be appended directly.
    ''' </summary>
    Dim systemdrive As String = Environment.ExpandEnvironmentVariables("%SystemDrive%\")


    Dim casttodeviceval As String = "{7AD84985-87B4-4a16-BE58-8B72A5B390F7}"

    Dim Locations As New Locations()

    ''' <summary>
    ''' Read once when the form is built; where ReleaseId is absent, osv holds "Unavailable" instead
    ''' of a number such as "1809".
    ''' </summary>
    Dim osv As String = My.Computer.Registry.LocalMachine.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows NT", True).OpenSubKey("CurrentVersion", True) _
        .GetValue("ReleaseId", "Unavailable")

    ''' <summary>
    ''' Filled by PrepareList; AddToListBox accepts a saved favorite only if its text equals a page
    ''' caption in this list.
    ''' </summary>
    Public TabList As New List(Of TabPage)
    ''' <summary>
    ''' CreateSubKey opens the fav key or creates it if missing; its values "0" to "3" hold the tab
    ''' captions that LoadFav reads.
    ''' </summary>
    Private reqKey As RegistryKey = Locations.MyConfig.CreateSubKey("fav")

    Public eventHandler As New UWTFormEventHandler()

#End Region

#Region "Methods"

    Private Sub App1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The advice appears only when the Applied flag is 1 and ShowClosingPopup is still at its
        ' default of 1.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Ultimate Windows Tweaker").GetValue("Applied", 0) = 1 And Locations.UWTRegistry.GetValue("ShowClosingPopup", 1) = 1 Then
            MsgBox("由于您已应用调整，我们建议您重新启动计算机以使某些更改生效，尽管这不是必需的。" & vbCrLf & vbCrLf & "某些调整:" & vbCrLf & "- 可能会立即应用" & vbCrLf & "- 可能需要注销一次" & vbCrLf & "- 可能需要完全重新启动计算机", MsgBoxStyle.Information)
        End If
        ' Applied is reset on every close, so the next session starts with no applied changes
        ' recorded.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Ultimate Windows Tweaker").SetValue("Applied", 0)
        eventHandler.UWTClosing()
    End Sub

    'below module handles WEI in windows 10
    Private Sub ShowWEIScore()
        Dim counter As Integer = 0
        Dim recentFile As String

        ' A missing folder, unreadable XML, or a WinSPR without exactly one SystemScore throws,
        ' and the empty catch leaves wei.Text as it was.
        Try
            ' Every Recent file overwrites wei.Text, so the one listed last wins; counter only
            ' tells the fallback below whether any existed.
            For Each recentFile In Directory.GetFiles(systemdrive & "Windows\Performance\WinSAT\DataStore", "*Formal.Assessment (Recent).WinSAT.xml", SearchOption.TopDirectoryOnly)
                counter += 1
                ' Takes SystemScore from the first WinSPR element, e.g. a score of 8.1 shows as
                ' "8.1 Windows Experience Index".
                Dim recentScore As String = XDocument.Load(recentFile, LoadOptions.SetBaseUri) _
                .Descendants(XName.Get("WinSPR", "")) _
                .Select(Function(xml) xml.Descendants("SystemScore").SingleOrDefault.Value) _
                .FirstOrDefault()

                wei.Text = recentScore & " " & "Windows Experience Index"
            Next

            ' Initial assessments are read only when no Recent file was found.
            If counter = 0 Then
                For Each initialFile As String In Directory.GetFiles(systemdrive & "Windows\Performance\WinSAT\DataStore", "*Formal.Assessment (Initial).WinSAT.xml", SearchOption.TopDirectoryOnly)
                    Dim initialScore As String = XDocument.Load(initialFile, LoadOptions.SetBaseUri) _
                    .Descendants(XName.Get("WinSPR", "")) _
                    .Select(Function(xml2) xml2.Descendants("SystemScore").SingleOrDefault.Value) _
                    .FirstOrDefault()
                    wei.Text = initialScore & " " & "Windows Experience Index"
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClearAnimationsBit()
        Dim arrBytes As Byte() = CType(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "UserPreferencesMask", Nothing), Byte())
        ' Clears only bit &H2 of the fifth byte, e.g. &H12 becomes &H10; the value must exist and
        ' be at least five bytes long, or the indexing throws.
        arrBytes(4) = arrBytes(4) And Not 2
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "UserPreferencesMask", arrBytes)
    End Sub
    Private Sub SetAnimationsBit()
        Dim arrBytes As Byte() = CType(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "UserPreferencesMask", Nothing), Byte())
        ' Sets the same &H2 bit that ClearAnimationsBit clears, e.g. &H10 becomes &H12. It has the
        ' same length and null preconditions.
        arrBytes(4) = arrBytes(4) Or 2
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "UserPreferencesMask", arrBytes)
    End Sub

    Public Sub RemoveTab()
        ' The focus leaves the pages first: a removed page that holds it would leave the tab control
        ' pointing at that page.
        TabControl1.Select()
        TabControl1.TabPages.Remove(SysInfo)
        TabControl1.TabPages.Remove(UserAccounts)
        TabControl1.TabPages.Remove(Taskbar1)
        TabControl1.TabPages.Remove(Security)
        TabControl1.TabPages.Remove(Performance)
        TabControl1.TabPages.Remove(FileExplorer)
        TabControl1.TabPages.Remove(OtherCustomizationTweaks)
        TabControl1.TabPages.Remove(Additional)
        TabControl1.TabPages.Remove(About)
        TabControl1.TabPages.Remove(UniversalUI)
        TabControl1.TabPages.Remove(IE)
        TabControl1.TabPages.Remove(MicrosoftEdge)
        TabControl1.TabPages.Remove(DesktopContextMenu)
        TabControl1.TabPages.Remove(DesktopContextMenu2)
        TabControl1.TabPages.Remove(ThisPc)
        TabControl1.TabPages.Remove(Windows_10)
        TabControl1.TabPages.Remove(UniversalApps)
        TabControl1.TabPages.Remove(TroubleshootUWT)
        TabControl1.TabPages.Remove(OtherContextMenus)
        TabControl1.TabPages.Remove(Privacy)
    End Sub

    ''' <summary>
    ''' Writes the first manifest resource whose name contains resourceName, ignoring case, to
    ''' fileName, replacing any file there; e.g. "setup.reg" matches "App.Resources.Setup.reg". Both
    ''' Exit For statements end the search after that first match, even when its stream is Nothing.
    ''' </summary>
    Sub SaveToDisk(ByVal resourceName As String, ByVal fileName As String)
        Dim assem As [Assembly] = [Assembly].GetExecutingAssembly()
        For Each s As String In assem.GetManifestResourceNames()
            If s.ToLower().IndexOf(resourceName.ToLower()) <> -1 Then
                Using _
                    input As Stream = assem.GetManifestResourceStream(s)
                    If Not input Is Nothing Then
                        Using _
                            reader As New BinaryReader(input)
                            Dim data As Byte() = reader.ReadBytes(CInt(input.Length))
                            Using _
                                output As New FileStream(fileName, FileMode.Create)
                                Using _
                                    writer As New BinaryWriter(output)
                                    writer.Write(data)
                                    Exit For
                                End Using
                            End Using
                        End Using
                    End If
                End Using
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the four slots in fixed order, so favorites appear in slot order, and slots whose text
    ''' matches no tab are skipped.
    ''' </summary>
    Private Sub LoadFav()
        AddToListBox("0")
        AddToListBox("1")
        AddToListBox("2")
        AddToListBox("3")
    End Sub
    Public Sub AddToListBox(ByVal item As String)
        Dim found = False

        For Each Tab As TabPage In TabList
            ' A missing slot reads as an empty text; the item is added once even if several pages
            ' share its caption.
            If reqKey.GetValue(item, "").Equals(Tab.Text) Then
                found = True
            End If
        Next


        If found Then
            ListView1.Items.Add(reqKey.GetValue(item, ""))
        End If

    End Sub

    Private Sub resizeContextMenuSettings()
        Try
            ' Shrinks GroupBox17 for release 1703 and earlier, e.g. "1607", while "1809" leaves it
            ' unchanged; a non-numeric osv such as "Unavailable" throws in Convert, and the catch
            ' keeps the size.
            If Convert.ToInt32(osv) <= 1703 Then
                GroupBox17.Size = New Size(635, 105)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub removeItems(page As TabPage)
        TabList.Remove(page)
    End Sub
    Private Sub PrepareList()
        ' Collects only the pages on TabControl1 at call time, so pages already removed by
        ' RemoveTab are never collected; ten pages are then dropped so they can never match as
        ' favorites.
        For Each element In TabControl1.TabPages
            TabList.Add(element)
        Next


        removeItems(SysInfo)
        removeItems(Additional)
        removeItems(About)
        removeItems(TroubleshootUWT)
        removeItems(Windows_10)
        removeItems(UserAccounts)
        removeItems(Performance)
        removeItems(Security)
        removeItems(IE)
        removeItems(UniversalApps)
    End Sub

    Private Sub RestrictFeaturesUnsupportedByOS()
        ' osv is converted for a numeric comparison, so "1809" hides SApps and SSearch while
        ' "1903" and later keep them visible.
        If osv < 1903 Then
            SApps.Visible = False
            SSearch.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' True only when the CLSID subkey exists under Locations.HKCUCLSID and itself has an
    ''' InprocServer32 subkey; if either is missing, the result is False.
    ''' </summary>
    Private Function IsOldContextMenuRestored() As Boolean
        Dim cfg As RegistryKey = Locations.HKCUCLSID
        ' Registry names are not case-sensitive, so neither is the match against the subkey names.
        If cfg.GetSubKeyNames().Contains("{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}", StringComparer.OrdinalIgnoreCase) Then
            If cfg.OpenSubKey("{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}", True).GetSubKeyNames().Contains("InprocServer32", StringComparer.OrdinalIgnoreCase) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function


    Private imp As OpenFileDialog = New OpenFileDialog

#End Region


End Class
