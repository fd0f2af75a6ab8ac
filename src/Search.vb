' A search window that finds controls on App1 whose caption or tooltip contains the typed word,
' ignoring case. Each match is highlighted light green and its caption is added to ListBox1.
' Double-clicking a listed caption finds the first control whose caption or tooltip equals it
' exactly, switches to that control's tab, shows a section path in Label1, and replays App1's
' sidebar navigation through showApproTab. foundItems and tab are shared between the search and
' navigation steps. clearAll must run before each search so that highlights from the last search
' are removed.
Imports System.Runtime.InteropServices

Public Class Search
    ''' <summary>
    ''' VB array bounds are inclusive, so this gives 101 slots, indices 0 to 100, matching the loop
    ''' in SearchForWord. Once every slot is filled, later matches are still highlighted but are not
    ''' listed.
    ''' </summary>
    Dim foundItems(100) As String
    ''' <summary>
    ''' Holds the caption of the tab that was selected when the search started, taken before App1
    ''' rebuilds its tabs. SearchForWord later navigates back to it.
    ''' </summary>
    Dim tab As String

    Private Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal lParam As String) As Int32

    Public Sub clearAll()
        'clear all
        Dim myCtrl As Control
        ' GetNextControl with forward set to True walks App1's controls in tab order, including
        ' nested children. It returns Nothing after the last one, which ends the loop.
        myCtrl = App1.GetNextControl(App1, True)
        While Not myCtrl Is Nothing
            If Not (TypeOf myCtrl Is Button) Then
                myCtrl.BackColor = Color.White
            Else
                myCtrl.BackColor = Color.DodgerBlue
            End If

            myCtrl = App1.GetNextControl(myCtrl, True)
        End While
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Reads the caption before RemoveTab and AddTab run, because the rebuild can change which
        ' tab is selected.
        tab = App1.TabControl1.SelectedTab.Text
        App1.RemoveTab()
        App1.AddTab()

        clearAll()

        ListBox1.Items.Clear()
        ' Empties every slot so the first-free-slot search in SearchForWord starts again at index
        ' 0.
        Array.Clear(foundItems, 0, foundItems.Length)

        SearchForWord(searchText.Text)
    End Sub

    Private Sub SearchForWord(ByVal word As String)
        Dim slotNeeded As Boolean = True
        Dim myCtrl As Control
        myCtrl = App1.GetNextControl(App1, True)
        While Not myCtrl Is Nothing
            ' Containers are skipped so that tab titles and group captions never count as matches.
            ' Only leaf controls are tested.
            If Not (TypeOf myCtrl Is TabControl) And Not (TypeOf myCtrl Is Form) And Not (TypeOf myCtrl Is GroupBox) And Not (TypeOf myCtrl Is TabPage) Then
                Dim ctrlText As String = myCtrl.Text
                ' Matching on the tooltip lets a control be found by text that is not part of its
                ' visible caption.
                Dim tooltip As String = App1.ToolTip12.GetToolTip(myCtrl)


                If ctrlText.ToLower.Contains(word.ToLower) Or tooltip.ToLower.Contains(word.ToLower) Then

                    ' Stores the caption in the first free slot. slotNeeded stops after one insert
                    ' and is reset for the next control. Duplicate captions are listed once per
                    ' control.
                    For i As Integer = 0 To 100
                        If slotNeeded Then
                            If foundItems(i) = Nothing Then
                                foundItems(i) = ctrlText
                                ListBox1.Items.Add(foundItems(i))
                                slotNeeded = False
                            End If
                        End If
                    Next

                    myCtrl.BackColor = Color.LightGreen

                End If
            End If

            ' Reset on every control, matched or not, so that each matching control claims exactly
            ' one slot.
            slotNeeded = True
            myCtrl = App1.GetNextControl(myCtrl, True)
        End While

        ' myCtrl is always Nothing after the loop, so this call only navigates to the saved tab
        ' and highlights nothing.
        showApproTab(myCtrl, tab)
    End Sub

    Public Sub SelectParentTab(ByVal c As Control)
        Dim parent As Control = c.Parent

        ' Climbs the parent chain one level at a time until it reaches a TabPage. If it reaches
        ' the Form first, it stops without changing the selected tab.
        Do Until TypeOf parent Is TabPage
            If TypeOf parent Is Form Then
                'Just in case the parent form isn't a tab control
                Exit Sub
            End If
            parent = parent.Parent
        Loop

        App1.TabControl1.SelectedTab = parent
    End Sub

    Private Sub Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim txt As String = "在此处输入..."
        SendMessage(searchText.Handle, &H1501, 0, txt)

        Me.ActiveControl = Label1

        Me.Location = New Point(App1.Location.X, App1.Location.Y + Me.Size.Height)

        searchText.Select()
    End Sub

    Private Sub ListBox1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDoubleClick
        Dim select_item As String = CType(ListBox1.SelectedItem, String)
        If select_item Is Nothing Then
            Exit Sub
        End If

        If App1.TabControl1.TabCount < 18 Then
            App1.RemoveTab()
            App1.AddTab()
        End If

        Dim myCtrl As Control
        myCtrl = App1.GetNextControl(App1, True)
        While Not myCtrl Is Nothing
            If Not (TypeOf myCtrl Is TabControl) And Not (TypeOf myCtrl Is Form) And Not (TypeOf myCtrl Is GroupBox) And Not (TypeOf myCtrl Is TabPage) Then
                Dim ctrlText As String = myCtrl.Text
                Dim tooltip As String = App1.ToolTip12.GetToolTip(myCtrl)
                ' Unlike SearchForWord, this needs an exact, case-insensitive match. Exit While
                ' keeps myCtrl pointing at the first hit, or leaves it Nothing if there was none.
                If ctrlText.ToLower = select_item.ToLower Or tooltip.ToLower = select_item.ToLower Then
                    SelectParentTab(myCtrl)
                    myCtrl.BackColor = Color.LightGreen
                    Exit While
                End If
            End If
            myCtrl = App1.GetNextControl(myCtrl, True)
        End While

        Label1.Text = GetSection(App1.TabControl1.SelectedTab.Text)

        ' Passing the matched control lets showApproTab highlight it again after the sidebar
        ' handler has run.
        showApproTab(myCtrl, App1.TabControl1.SelectedTab.Text)
    End Sub

    Public Sub showApproTab(ByVal ctrl As Control, ByVal tab As String)

        ' Each caption maps to an App1 sidebar handler, usually followed by a tab index in
        ' TabControl1. For example, "Privacy" calls sidesecurity_LinkClicked and then selects
        ' index 1. "System Information" and "About" call only their handler, and any caption not
        ' listed falls back to sideadditional_LinkClicked with index 0.
        Select Case tab
            Case "System Information"
                App1.sidesysinfo_LinkClicked()
            Case "File Explorer"
                App1.sidecustomiza_LinkClicked()
                App1.TabControl1.SelectTab(2)
            Case "Taskbar"
                App1.sidecustomiza_LinkClicked()
                App1.TabControl1.SelectTab(1)
            Case "Windows 11"
                App1.sidecustomiza_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "This PC"
                App1.sidecustomiza_LinkClicked()
                App1.TabControl1.SelectTab(4)
            Case "Universal UI"
                App1.sidecustomiza_LinkClicked()
                App1.TabControl1.SelectTab(3)
            Case "User Accounts"
                App1.sideuser_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "Performance Tweaks"
                App1.sideperformance_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "Security Settings"
                App1.sidesecurity_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "Privacy"
                App1.sidesecurity_LinkClicked()
                App1.TabControl1.SelectTab(1)
            Case "Internet Explorer"
                App1.sideie_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "Universal Apps"
                App1.sideunnamed_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "Desktop Context Menu"
                App1.sideunnamed_LinkClicked()
                App1.TabControl1.SelectTab(1)
            Case "Desktop Context Menu 2"
                App1.sideunnamed_LinkClicked()
                App1.TabControl1.SelectTab(2)
            Case "Other Context Menus"
                App1.sideunnamed_LinkClicked()
                App1.TabControl1.SelectTab(3)
            Case "Microsoft Edge"
                App1.sideie_LinkClicked()
                App1.TabControl1.SelectTab(0)
            Case "Other"
                App1.sidecustomiza_LinkClicked()
                App1.TabControl1.SelectTab(5)
            Case "Troubleshooting UWT"
                App1.sideadditional_LinkClicked()
                App1.TabControl1.SelectTab(1)
            Case "About"
                App1.sideabout_LinkClicked()
            Case Else
                App1.sideadditional_LinkClicked() 'system info
                App1.TabControl1.SelectTab(0)
        End Select

        ' Highlighting is done last, so the colour is applied after the navigation calls have run.
        If Not ctrl Is Nothing Then
            ctrl.BackColor = Color.LightGreen
        End If

    End Sub

    ''' <summary>
    ''' There is no return type, so the result is an Object. Listed captions get a category prefix,
    ''' for example "Taskbar" becomes the customization prefix followed by "Taskbar". "System
    ''' Information" and any unlisted caption come back unchanged.
    ''' </summary>
    Public Function GetSection(ByVal x As String)
        Select Case x
            Case "System Information"
                Return x
            Case "File Explorer", "Windows 11", "Taskbar", "This PC", "Universal UI"
                Return "自定义 ->" & x
            Case "Security Settings", "Privacy"
                Return "安全和隐私 ->" & x
            Case "Universal Apps", "Desktop Context Menu", "Desktop Context Menu 2", "Other Context Menus"
                Return "上下文菜单 ->" & x
            Case "Microsoft Edge"
                Return "浏览器 ->" & x
            Case "Other"
                Return "自定义 ->" & x
            Case Else
                Return x
        End Select
    End Function

    Private Sub Search_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        clearAll()

        ' Passes Nothing, so closing the window only repeats the navigation for the current tab,
        ' after the highlights have been cleared.
        showApproTab(Nothing, App1.TabControl1.SelectedTab.Text)
    End Sub

    Private Sub searchText_TextChanged(sender As Object, e As EventArgs) Handles searchText.TextChanged
        ' An empty box keeps Button9 disabled, so a search for an empty word, which Contains would
        ' match against every control, is not offered.
        If searchText.Text = "" Then
            Button9.Enabled = False
        Else
            Button9.Enabled = True
        End If
    End Sub

    Private Sub searchText_KeyDown(sender As Object, e As KeyEventArgs) Handles searchText.KeyDown
        ' Key value 13 is Enter, which runs the same path as clicking Button9.
        If e.KeyValue = 13 Then
            Button9.PerformClick()
        End If
    End Sub
End Class
