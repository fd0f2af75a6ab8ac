Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program, started once for all tests through its own entry point as scripts/start.sh starts
''' it, in the stand-in host that tests/run.sh sets up. The tests drive its main window on the
''' program's own UI thread; message boxes it shows are read and closed, and their texts kept.
''' </summary>
Public Module TheProgram
    Private ReadOnly shown As New ManualResetEventSlim()
    Private uiThread As Thread
    Private mainForm As App1
    Private startError As Exception
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>The main window, once the program has shown it.</summary>
    Public ReadOnly Property App As App1
        Get
            SyncLock shown
                If uiThread Is Nothing Then
                    uiThread = New Thread(AddressOf RunProgram) With {.IsBackground = True}
                    uiThread.SetApartmentState(ApartmentState.STA)
                    uiThread.Start()
                End If
            End SyncLock
            If Not shown.Wait(120000) Then Throw New TimeoutException("App1 was not shown")
            If startError IsNot Nothing Then Throw New InvalidOperationException("the program did not start", startError)
            Return mainForm
        End Get
    End Property

    Private Sub RunProgram()
        AddHandler Application.Idle, AddressOf OnIdle
        Try
            GetType(App1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Catch ex As Exception
            startError = ex
            shown.Set()
        End Try
    End Sub

    ''' <summary>Runs on the UI thread whenever its queue is empty, modal loops included.</summary>
    Private Sub OnIdle(sender As Object, e As EventArgs)
        Dim forms As List(Of Form)
        Try
            forms = Application.OpenForms.Cast(Of Form).ToList()
        Catch ex As InvalidOperationException
            Return ' another thread opened or closed a form meanwhile: the next idle round looks again
        End Try
        For Each form As Form In forms
            If mainForm Is Nothing AndAlso TypeOf form Is App1 AndAlso form.Visible Then
                mainForm = form
                shown.Set()
            ElseIf form.GetType().Name = "MessageBoxForm" AndAlso form.Visible Then
                Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                SyncLock Messages
                    Messages.Add(If(text?.GetValue(form), form.Text))
                End SyncLock
                form.DialogResult = MessageBoxAnswer
            End If
        Next
    End Sub

    ''' <summary>Runs the action on the program's UI thread and waits for it.</summary>
    Public Sub Ui(action As Action)
        App.Invoke(action)
    End Sub

    Public Function Ui(Of T)(func As Func(Of T)) As T
        Return CType(App.Invoke(func), T)
    End Function

    ''' <summary>A user's click on a link label: raises its LinkClicked event.</summary>
    Public Sub ClickLink(link As LinkLabel)
        Dim onClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        onClicked.Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(If(link.Links.Count > 0, link.Links(0), Nothing))})
    End Sub

    ''' <summary>
    ''' A user's typing into a number box: the click gives it the focus and selects its text, then
    ''' each key reaches its edit field (Mono's txtView) as the character message the keyboard sends.
    ''' The focus stays in the box until the user moves it.
    ''' </summary>
    Public Sub TypeInto(box As UpDownBase, text As String)
        box.Focus()
        Dim edit = CType(GetType(UpDownBase).GetField("txtView", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), TextBoxBase)
        edit.SelectAll()
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each key In text
            wndProc.Invoke(edit, {Message.Create(edit.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Public Sub Raise(control As Control, onEvent As String)
        control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Shows the page with this caption as a user would, by its sidebar link (IE has none: AddTab).</summary>
    Public Function ShowPage(link As String, caption As String) As TabPage
        If link = "" Then
            App.RemoveTab()
            App.AddTab()
        Else
            ClickLink(CType(App.SplitContainer1.Panel1.Controls(link), LinkLabel))
        End If
        Dim tab = App.TabControl1.TabPages.Cast(Of TabPage)().Single(Function(t) t.Text = caption)
        App.TabControl1.SelectedTab = tab
        Return tab
    End Function

    ''' <summary>What the program asked the stand-in Windows host to start, a line a start.</summary>
    Public Function HostLog() As String()
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("UWT_HOST_LOG"))
    End Function

    ''' <summary>
    ''' The lines the host log gained while the action ran; programs started without waiting
    ''' record their line a moment later, so this waits (at most 10 s) for the expected count.
    ''' </summary>
    Public Function StartedDuring(expected As Integer, action As Action) As String()
        Dim before = HostLog().Length
        action()
        Dim wait = Stopwatch.StartNew()
        While HostLog().Length < before + expected AndAlso wait.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(50)
        End While
        Threading.Thread.Sleep(100)
        Return HostLog().Skip(before).ToArray()
    End Function

    ''' <summary>The answer given to every message box: OK, or Yes while a test accepts a question.</summary>
    Public Property MessageBoxAnswer As DialogResult = DialogResult.OK

    ''' <summary>
    ''' Presses Import and, while its file dialog is open, types the file's full name into it and
    ''' presses Open, as a user would.
    ''' </summary>
    Public Sub ImportFile(fileName As String)
        Dim dialog = GetType(App1).GetField("imp", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(App)
        Dim part = Function(name As String) CType(GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Control)
        Dim answer As EventHandler = Sub(sender, e)
                                         If part("fileNameComboBox").Visible Then
                                             part("fileNameComboBox").Text = fileName
                                             CType(part("openSaveButton"), Button).PerformClick()
                                         End If
                                     End Sub
        Ui(Sub()
               AddHandler Application.Idle, answer
               Try
                   App.Import.PerformClick()
               Finally
                   RemoveHandler Application.Idle, answer
               End Try
           End Sub)
    End Sub
End Module
