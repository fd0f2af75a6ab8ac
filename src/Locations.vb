Imports Microsoft.Win32

''' <summary>
''' The registry keys the tweaks write to, each opened for writing (and created when absent) at
''' every use, so a key deleted by one tweak is found again by the next.
''' </summary>
Public Class Locations
    Private Const CurrentVersion As String = "Software\Microsoft\Windows\CurrentVersion"

    ''' <summary>The desktop background's context menu entries (HKCR\DesktopBackground\Shell).</summary>
    Public Shared ReadOnly Property DesktopBackgroundShell As RegistryKey
        Get
            Return Registry.ClassesRoot.CreateSubKey("DesktopBackground\Shell")
        End Get
    End Property

    ''' <summary>The entries of the Desktop Context Menu page live beside the other desktop entries.</summary>
    Public Shared ReadOnly Property DesktopContextMenu As RegistryKey
        Get
            Return Registry.ClassesRoot.CreateSubKey("DesktopBackground\Shell")
        End Get
    End Property

    ''' <summary>The submenu of the desktop's "Settings" entry; Nothing while that entry is absent.</summary>
    Public Shared ReadOnly Property UWTSettings As RegistryKey
        Get
            Return Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\UWTSettings\Shell", True)
        End Get
    End Property

    Public Shared ReadOnly Property HKCUExpAdv As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey(CurrentVersion & "\Explorer\Advanced")
        End Get
    End Property

    Public Shared ReadOnly Property HKCUExplorer As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey(CurrentVersion & "\Explorer")
        End Get
    End Property

    Public Shared ReadOnly Property HKCUCurrVersion As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey(CurrentVersion)
        End Get
    End Property

    Public Shared ReadOnly Property HKCUCurrVersionThemesPersonalize As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey(CurrentVersion & "\Themes\Personalize")
        End Get
    End Property

    ''' <summary>The per-user classes' CurrentVersion key that holds TrayNotify.</summary>
    Public Shared ReadOnly Property HKCUClassesCurrVersion As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Software\Classes\Local Settings\" & CurrentVersion)
        End Get
    End Property

    Public Shared ReadOnly Property HKCUCLSID As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Software\Classes\CLSID")
        End Get
    End Property

    Public Shared ReadOnly Property HKCUDWM As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\DWM")
        End Get
    End Property

    ''' <summary>This user's desktop settings (Control Panel\Desktop: timeouts, cursor, WindowMetrics).</summary>
    Public Shared ReadOnly Property HKCUDesktop As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
        End Get
    End Property

    ''' <summary>This user's Microsoft policies, one subkey a policy area (Windows\System, MMC, ...).</summary>
    Public Shared ReadOnly Property HKCUPolicies As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Software\Policies\Microsoft")
        End Get
    End Property

    ''' <summary>The machine's Microsoft policies, one subkey a policy area (Windows\DataCollection, ...).</summary>
    Public Shared ReadOnly Property HKLMPolicies As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey("Software\Policies\Microsoft")
        End Get
    End Property

    ''' <summary>The machine's CurrentControlSet\Control (Lsa, FileSystem, PriorityControl, service timeout).</summary>
    Public Shared ReadOnly Property HKLMControl As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Control")
        End Get
    End Property

    ''' <summary>The machine's services: a service's own key is only opened, never created.</summary>
    Public Shared ReadOnly Property HKLMServices As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services")
        End Get
    End Property

    ''' <summary>The per-user app permissions, one subkey a capability with its "Value".</summary>
    Public Shared ReadOnly Property HKCUConsentStore As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey(CurrentVersion & "\CapabilityAccessManager\ConsentStore")
        End Get
    End Property

    ''' <summary>The machine's Explorer key (Shell Icons, Advanced\Folder).</summary>
    Public Shared ReadOnly Property Explorer As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey(CurrentVersion & "\Explorer")
        End Get
    End Property

    ''' <summary>The machine's Explorer policies (HideRecentlyAddedApps).</summary>
    Public Shared ReadOnly Property HKLMExplorer As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey("Software\Policies\Microsoft\Windows\Explorer")
        End Get
    End Property

    ''' <summary>The folders shown in This PC.</summary>
    Public Shared ReadOnly Property HKEYNamespace As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey(CurrentVersion & "\Explorer\MyComputer\NameSpace")
        End Get
    End Property

    ''' <summary>The desktop's delegate folders, where removable drives are listed a second time.</summary>
    Public Shared ReadOnly Property DuplicateDrive As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey(CurrentVersion & "\Explorer\Desktop\NameSpace\DelegateFolders")
        End Get
    End Property

    Public Shared ReadOnly Property CLSID As RegistryKey
        Get
            Return Registry.ClassesRoot.CreateSubKey("CLSID")
        End Get
    End Property

    ''' <summary>The machine's System policies (DisableAcrylicBackgroundOnLogon).</summary>
    Public Shared ReadOnly Property System As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey("Software\Policies\Microsoft\Windows\System")
        End Get
    End Property

    ''' <summary>The shell extensions blocked for this user: a value named by an extension's CLSID hides it.</summary>
    Public Shared ReadOnly Property GiveAccessTo As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey(CurrentVersion & "\Shell Extensions\Blocked")
        End Get
    End Property

    ''' <summary>The shell extensions blocked for the whole machine.</summary>
    Public Shared ReadOnly Property BlockedShellExtensions As RegistryKey
        Get
            Return Registry.LocalMachine.CreateSubKey(CurrentVersion & "\Shell Extensions\Blocked")
        End Get
    End Property

    Public Shared ReadOnly Property FolderContextMenuHandlers As RegistryKey
        Get
            Return Registry.ClassesRoot.CreateSubKey("Folder\ShellEx\ContextMenuHandlers")
        End Get
    End Property

    ''' <summary>The Edge policies of this user.</summary>
    Public Shared ReadOnly Property EdgeCurrUser As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Software\Policies\Microsoft\Edge")
        End Get
    End Property

    ''' <summary>The program's own key, whose "fav" subkey holds the favourites.</summary>
    Public Shared ReadOnly Property MyConfig As RegistryKey
        Get
            Return Registry.CurrentUser.CreateSubKey("Software\Ultimate Windows Tweaker")
        End Get
    End Property

    ''' <summary>The program's own key, read for its settings such as ShowClosingPopup.</summary>
    Public Shared ReadOnly Property UWTRegistry As RegistryKey
        Get
            Return MyConfig
        End Get
    End Property
End Class
