' Lets the user pick up to four tab names as favorites and stores them in registry values "0" to
' "3" under the "fav" subkey. On load, the left list shows every tab in App1.TabList. The right
' list is rebuilt from the stored values, keeping only names that still match a tab. The add and
' remove buttons change only the right list; nothing is written until the save button, which
' stores the list in order, blanks unused slots, copies the names into App1.ListView1 and closes
' the form.
Imports Microsoft.Win32
Public Class Favorites
    Private Locations As New Locations
    ''' <summary>
    ''' The key is created when the form object is built, so the "fav" subkey exists before Load
    ''' reads it; CreateSubKey opens the subkey if it is already there.
    ''' </summary>
    Private reqKey As RegistryKey = Locations.MyConfig.CreateSubKey("fav")

    Private Sub Favorites_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each Tab As TabPage In App1.TabList
            ListView1.Items.Add(Tab.Text)
        Next
        ' Slots are read in numeric order, so favorites reappear in the order they were saved.
        AddToListBox("0")
        AddToListBox("1")
        AddToListBox("2")
        AddToListBox("3")
    End Sub

    Sub AddToListBox(item As String)
        Dim RetValue As Boolean = False
        For Each Tab As TabPage In App1.TabList
            ' A missing value yields the default empty string, which is listed only if some tab
            ' has empty text.
            If reqKey.GetValue(item, "").Equals(Tab.Text) Then RetValue = True
        Next
        If RetValue = True Then ListView2.Items.Add(reqKey.GetValue(item, ""))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' Four matches the number of registry slots SetRegValue can fill.
            If ListView2.Items.Count < 4 Then
                ' NotTheSame rejects a name already in the right list, so one tab cannot fill two
                ' slots.
                If NotTheSame(ListView1.SelectedItems(0).Text) = True Then ListView2.Items.Add(ListView1.SelectedItems(0).Text)
            Else
                MsgBox("您一次最多可以添加 4 个收藏！", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListView2.SelectedItems.Count > 0 Then
            If ListView2.SelectedItems.Count = 1 Then
                ListView2.Items.Remove(ListView2.SelectedItems(0))
            Else
                For Each item As ListViewItem In ListView2.SelectedItems
                    ListView2.Items.Remove(ListView2.Items(item.Index))
                Next
            End If
        End If
    End Sub

    Function NotTheSame(item As String)
        Dim retValue As Boolean = True
        If ListView2.Items.Count > 0 Then
            For v = 0 To ListView2.Items.Count - 1
                If item.Equals(ListView2.Items(v).Text) Then retValue = False
            Next
        End If
        Return retValue
    End Function

    Function GetListValue(i As Integer)
        Return ListView2.Items(i).Text
    End Function

    ''' <summary>
    ''' Takes the index of the last item, not the count. With three favorites, Button3 passes 2, so
    ''' slots 0 to 2 get the names and slot 3 is blanked so a stale entry is not reloaded next time.
    ''' </summary>
    Sub SetRegValue(maxitem As Integer)
        Select Case maxitem
            Case 3
                reqKey.SetValue("0", GetListValue(0))
                reqKey.SetValue("1", GetListValue(1))
                reqKey.SetValue("2", GetListValue(2))
                reqKey.SetValue("3", GetListValue(3))
            Case 2
                reqKey.SetValue("0", GetListValue(0))
                reqKey.SetValue("1", GetListValue(1))
                reqKey.SetValue("2", GetListValue(2))
                reqKey.SetValue("3", "")
            Case 1
                reqKey.SetValue("0", GetListValue(0))
                reqKey.SetValue("1", GetListValue(1))
                reqKey.SetValue("2", "")
                reqKey.SetValue("3", "")
            Case 0
                reqKey.SetValue("0", GetListValue(0))
                reqKey.SetValue("1", "")
                reqKey.SetValue("2", "")
                reqKey.SetValue("3", "")
        End Select
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' App1's list is cleared first so it ends up holding exactly the saved favorites.
        App1.ListView1.Clear()
        If ListView2.Items.Count > 0 Then
            SetRegValue(ListView2.Items.Count - 1)
        Else
            reqKey.SetValue("0", "")
            reqKey.SetValue("1", "")
            reqKey.SetValue("2", "")
            reqKey.SetValue("3", "")
        End If
        For i = 0 To ListView2.Items.Count - 1
            App1.ListView1.Items.Add(ListView2.Items(i).Text)
        Next
        Me.Close()
    End Sub
End Class
