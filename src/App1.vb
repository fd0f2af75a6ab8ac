Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class App1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' hwnd and lpsText are IntPtr here, while FindWindowEx and ShowWindow take and return handles
    ''' as Integer. A handle from FindWindowEx must be wrapped with New IntPtr(value) before it is
    ''' passed to SendMessage. Any text sent through lpsText has to be marshalled to a native
    ''' pointer by the caller and freed after the call.
    ''' </summary>
    Private Declare Function SendMessage Lib "USER32.DLL" Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal msg As Integer, ByVal character As Integer, ByVal lpsText As IntPtr) As Integer
    ''' <summary>
    ''' Handles go in and out as Integer to match the Integer handle fields below. If hWnd1 is zero,
    ''' the search runs over the desktop's top-level windows. If hWnd2 is zero, it starts at the
    ''' first child. Passing Nothing for lpsz1 or lpsz2 matches any class or title. The result is
    ''' zero when no window matches.
    ''' </summary>
    Private Declare Auto Function FindWindowEx Lib "user32" Alias "FindWindowEx" (ByVal hWnd1 As Integer, ByVal hWnd2 As Integer, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpsz1 As String, <MarshalAs(UnmanagedType.LPTStr)> ByVal lpsz2 As String) As Integer
    ''' <summary>
    ''' nCmdShow takes the standard Win32 show-command values. The return value reports whether the
    ''' window was visible before the call, not whether the call succeeded. This declaration has no
    ''' string parameters, so Auto changes nothing.
    ''' </summary>
    Private Declare Auto Function ShowWindow Lib "user32" Alias "ShowWindow" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer

    ''' <summary>
    ''' Loaded only from the system directory, never from the application folder or the current
    ''' directory. The String return makes the marshaller copy the native result and then free the
    ''' native buffer with CoTaskMemFree.
    ''' </summary>
    <DllImport("winbrand.dll", EntryPoint:="BrandingFormatString", CharSet:=CharSet.Unicode)>
    <DefaultDllImportSearchPaths(DllImportSearchPath.System32)>
    Private Shared Function BrandingFormatString(ByVal format As String) As String
    End Function

    Dim exportname As String
    ''' <summary>
    ''' This container holds the form's non-visual components. It stays Nothing until it is created,
    ''' so any Dispose logic has to check it before calling Dispose on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ExecutiveInfoBar As Button
    Friend WithEvents cbCharacterMap As ComboBox
    Friend WithEvents characterMap As CheckBox
    Friend WithEvents cbControlPanel As ComboBox
    Friend WithEvents controlPanel As CheckBox
    Friend WithEvents cbWindowsUpdate As ComboBox
    Friend WithEvents windowsUpdate As CheckBox
    Friend WithEvents ObjectsThisPC As CheckBox
    Friend WithEvents IncludeInLibrary As CheckBox
    Friend WithEvents SGaming As CheckBox
    Friend WithEvents SPhone As CheckBox
    Friend WithEvents GiveAccessTo As CheckBox
    Friend WithEvents ShareOCM As CheckBox
    Friend WithEvents RestorePreviousVersions As CheckBox
    Friend WithEvents GroupBox31 As GroupBox
    ''' <summary>
    ''' This is a separate mutually exclusive set, bound by its own container, GroupBox31.
    ''' </summary>
    Friend WithEvents DownloadsFE As RadioButton
    Friend WithEvents QuickAccessFE As RadioButton
    Friend WithEvents ThisPCFE As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents FavoritesAddRemove As Button
    Friend WithEvents Label37 As Label
    Friend WithEvents ListView1 As ListView
    Friend WithEvents RemoveDuplicateDrive As CheckBox
    Friend WithEvents dism As ButtonExtended.CommandLink
    Friend WithEvents viewWEI As ButtonExtended.CommandLink
    Friend WithEvents sfcscan As ButtonExtended.CommandLink
    Friend WithEvents systemrestorecommandlink As ButtonExtended.CommandLink
    Friend WithEvents cbCmdAdmin As ComboBox
    Friend WithEvents CMDAdmin As CheckBox
    Friend WithEvents ShowLibrariesBeforeThisPC As CheckBox
    Friend WithEvents ShowOneDriveInNavPane As CheckBox
    Friend WithEvents Solution1 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents Solution2 As Button
    Friend WithEvents Label39 As Label
    Friend WithEvents DisableTimeline As CheckBox
    Friend WithEvents LinkLabel10 As LinkLabel
    Friend WithEvents Label40 As Label
    Friend WithEvents RemoveDoubleBlueArrows As CheckBox
    Friend WithEvents DisableLoginScreenBlur As CheckBox
    Friend WithEvents DisableEdgeTabPreloading As CheckBox
    Friend WithEvents DisableEdgePreloading As CheckBox
    Friend WithEvents SApps As CheckBox
    Friend WithEvents SSearch As CheckBox
    Friend WithEvents GroupBox32 As GroupBox
    Friend WithEvents NewTextDocument As CheckBox
    Friend WithEvents NewRTF As CheckBox
    Friend WithEvents NewCompressed As CheckBox
    Friend WithEvents NewBitmap As CheckBox
    Friend WithEvents NewPS1 As CheckBox
    Friend WithEvents NewCMD As CheckBox
    Friend WithEvents NewREG As CheckBox
    Friend WithEvents NewBAT As CheckBox
    Friend WithEvents NewVBS As CheckBox
    Friend WithEvents UseSharingWizard As CheckBox
    Friend WithEvents IncreaseJumpListItems As CheckBox
    Friend WithEvents DisableAllBackgroundApps As CheckBox
    Friend WithEvents EnableStickers As CheckBox
    Friend WithEvents RemoveWindowsSpotlightLearnMore As CheckBox
    Friend WithEvents DisableWindowsStartupSound As CheckBox
    Friend WithEvents EnableAutomaticRegistryBackups As CheckBox
    Friend WithEvents IncreaseSystemRestorePointsFrequency As CheckBox

#End Region

End Class
