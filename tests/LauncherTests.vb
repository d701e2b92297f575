Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test opens Form1 for real, pumps its messages and triggers input through Windows Forms
''' itself. Parallel runs are disabled for the assembly, so tests never overlap on the shared cursor
''' position or on the client file copied into the startup folder.
''' </summary>
Public Class LauncherTests

    ''' <summary>
    ''' Shows a new form and processes pending messages once, so its load handling and first layout
    ''' have run before a test inspects it. The caller owns and disposes the form.
    ''' </summary>
    Friend Shared Function Open() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Lets the form handle its messages and timers until done, or until the time is up.
    Friend Shared Sub PumpUntil(done As Func(Of Boolean), seconds As Integer)
        ' The deadline only bounds the wait. Timing out raises nothing, so each caller asserts the
        ' condition again afterwards.
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > deadline
            Application.DoEvents()
        Loop
    End Sub

    ' Raises a mouse or click event on a control as Windows Forms does when the pointer acts on it.
    Friend Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' OnMouseDown, OnClick and similar methods are Protected on Control, hence the NonPublic
        ' lookup. A misspelled name makes GetMethod return Nothing, and Invoke then throws.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartShowsTheLauncherWithTheSideMenuCollapsed()
        ' Builds the main form the way the application framework does at startup, so the project's
        ' startup form setting is covered instead of a hand-built Form1.
        Dim program As New Global.Horizon.My.MyApplication()
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim framework = GetType(ApplicationServices.WindowsFormsApplicationBase)
        framework.GetMethod("OnCreateMainForm", flags).Invoke(program, Nothing)
        Using form = DirectCast(framework.GetProperty("MainForm", flags).GetValue(program), Form1)
            form.Show()
            Application.DoEvents()
            Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
            Assert.Equal("Horizon Launcher", form.Button4.Text)
            Assert.Equal("PLAY", form.Button1.Text)
            Assert.NotNull(form.Icon)
            Assert.NotNull(form.PictureBox4.BackgroundImage)
            Assert.NotNull(form.PictureBox5.BackgroundImage)
            ' 41 pixels is the collapsed side menu. The hover test expects 139 once it opens.
            Assert.Equal(41, form.Panel2.Width)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingTheTitleBarMovesTheWindowWithThePointer()
        Using form = Open()
            Dim start = form.Location
            ' The screen cursor and the event coordinates are set to the same point, so the check
            ' holds whichever one the drag logic reads.
            Cursor.Position = New Point(start.X + 300, start.Y + 10)
            Raise(form.Button4, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 300, 10, 0))
            Cursor.Position = New Point(start.X + 340, start.Y + 60)
            Raise(form.Button4, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 340, 60, 0))
            ' The pointer went from (300,10) to (340,60), a shift of (+40,+50), so the window must
            ' have moved by that same offset from where it started.
            Assert.Equal(New Point(start.X + 40, start.Y + 50), form.Location)
        End Using
    End Sub

    <Fact>
    Public Sub MinimizeAndCloseButtons()
        Using form = Open()
            form.MinimAppBut.PerformClick()
            ' Minimizing need not finish within the click, so the window state is polled for up to
            ' 3 seconds.
            PumpUntil(Function() form.WindowState = FormWindowState.Minimized, 3)
            Assert.Equal(FormWindowState.Minimized, form.WindowState)
            form.Exitappbut.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub SideMenuOpensOnHoverAndClosesWhenThePointerReturnsToTheForm()
        Using form = Open()
            Raise(form.PictureBox4, "OnMouseEnter", EventArgs.Empty)
            ' Hovering the icon widens the menu from 41 to 139 pixels and shows the item labels.
            ' Entering the form itself collapses it again.
            Assert.Equal(139, form.Panel2.Width)
            Assert.Equal("Control Panel", form.ccontrolpanel.Text)
            Raise(form, "OnMouseEnter", EventArgs.Empty)
            Assert.Equal(41, form.Panel2.Width)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationPanelOpensFromButtonAndIconAndItsXHidesIt()
        Using form = Open()
            form.registrationaccountpanel.PerformClick()
            Assert.True(form.Panel1.Visible)
            Assert.Equal(387, form.Panel1.Width)
            form.Button3.PerformClick()
            ' Hiding can finish after the click returns, so the test polls. Once hidden, the panel
            ' is left 10 wide, not the open 387.
            PumpUntil(Function() Not form.Panel1.Visible, 3)
            Assert.False(form.Panel1.Visible)
            Assert.Equal(10, form.Panel1.Width)
            ' Clicking the side icon must open the same panel as the button.
            Raise(form.PictureBox4, "OnClick", EventArgs.Empty)
            Assert.True(form.Panel1.Visible)
            Assert.Equal(387, form.Panel1.Width)
        End Using
    End Sub

    <Fact>
    Public Sub PlayStartsTheGameClientFromTheLauncherFolder()
        ' The test host is the running program here, so its folder is the launcher's: the client is installed there.
        Dim client = Path.Combine(Application.StartupPath, "HorizonClient.exe")
        ' Copies the client from the test output folder into the startup folder, overwriting any
        ' leftover copy. The Finally removes it even when an assertion fails.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HorizonClient.exe"), client, True)
        Try
            Using form = Open()
                ' Process IDs taken before the click let the poll pick out only processes started
                ' afterwards.
                Dim before = Process.GetProcesses().Select(Function(p) p.Id).ToArray()
                form.Button1.PerformClick()
                Dim started As Process = Nothing
                PumpUntil(Function()
                              ' A new process matches only when its command line holds the full
                              ' client path, which also proves the launcher used its own folder.
                              started = Process.GetProcesses().FirstOrDefault(Function(p) Not before.Contains(p.Id) AndAlso CommandLine(p).Contains(client))
                              Return started IsNot Nothing
                          End Function, 5)
                Assert.NotNull(started)
                started.Kill()
            End Using
        Finally
            File.Delete(client)
        End Try
    End Sub

    Private Shared Function CommandLine(process As Process) As String
        Try
            ' Returns the raw /proc command line, whose arguments are separated by NUL characters,
            ' which is enough for a Contains check. A missing entry, for example a process that
            ' has already exited, raises an IOException and yields an empty string, so it never
            ' matches.
            Return File.ReadAllText("/proc/" & process.Id & "/cmdline")
        Catch ex As IOException
            Return ""
        End Try
    End Function
End Class
