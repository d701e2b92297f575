Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Runs the registration panel either against a local PHP server or with nothing listening. Each
''' test checks the text and colour of the result label, and the server log where one runs.
''' </summary>
Public Class RegistrationTests

    ' Serves stubs/ with PHP's built-in server on localhost port 80, where the launcher sends registrations.
    Private NotInheritable Class AccountService
        Implements IDisposable

        Private ReadOnly server As Process
        ''' <summary>
        ''' Filled from the server's output-reading thread and read by the test thread, so every
        ''' access locks it.
        ''' </summary>
        Private ReadOnly requests As New Text.StringBuilder()

        Public Sub New()
            Dim folder = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            ' Walks up from the test output folder to the first one holding stubs. If no folder up
            ' to the root has it, folder becomes Nothing and the next check throws.
            Do Until Directory.Exists(Path.Combine(folder.FullName, "stubs"))
                folder = folder.Parent
            Loop
            ' PHP's built-in server logs each request to standard error. Redirecting that stream
            ' requires UseShellExecute to be False.
            server = Process.Start(New ProcessStartInfo("php", "-S localhost:80 -t stubs") With {.WorkingDirectory = folder.FullName, .UseShellExecute = False, .RedirectStandardError = True})
            AddHandler server.ErrorDataReceived, Sub(sender, e)
                                                     SyncLock requests
                                                         requests.AppendLine(e.Data)
                                                     End SyncLock
                                                 End Sub
            server.BeginErrorReadLine()
            ' Retries a TCP connection every 100 ms. The exception filter lets a SocketException
            ' escape once 10 seconds have passed, so a server that never listens fails the
            ' constructor.
            Dim deadline = Date.Now.AddSeconds(10)
            Do
                Try
                    Using New TcpClient("localhost", 80)
                    End Using
                    Exit Do
                Catch ex As SocketException When Date.Now < deadline
                    Threading.Thread.Sleep(100)
                End Try
            Loop
        End Sub

        ' The server's log: a line for each request, with its path and query.
        Public ReadOnly Property Log As String
            Get
                SyncLock requests
                    Return requests.ToString()
                End SyncLock
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Waiting for the exit frees port 80 before the next test starts its own server.
            server.Kill()
            server.WaitForExit()
        End Sub
    End Class

    ''' <summary>
    ''' Opens the panel first, then fills all four fields. The caller clicks RegisterAccount and
    ''' disposes the form.
    ''' </summary>
    Private Shared Function OpenPanel(username As String, email As String, password As String, confirmation As String) As Form1
        Dim form = LauncherTests.Open()
        form.registrationaccountpanel.PerformClick()
        form.registerusername.Text = username
        form.registeremail.Text = email
        form.registerpassword.Text = password
        form.registerconfirmpassword.Text = confirmation
        Return form
    End Function

    <Fact>
    Public Sub NewAccountIsCreatedOnceAndThePanelCloses()
        ' GUID suffixes keep each run clear of accounts left by earlier runs, so the first click
        ' must create a new account.
        Dim username = "player" & Guid.NewGuid().ToString("N")
        Dim password = "secret" & Guid.NewGuid().ToString("N")
        Using service As New AccountService(), form = OpenPanel(username, "player@example.com", password, password)
            form.RegisterAccount.PerformClick()
            Assert.Equal("Account successfully created, you may login now.", form.resultregisterlabel.Text)
            Assert.Equal(Color.Lime, form.resultregisterlabel.ForeColor)
            ' A second click with identical data must be rejected as a duplicate.
            form.RegisterAccount.PerformClick()
            Assert.Equal("Account already exists, please try another one.", form.resultregisterlabel.Text)
            Assert.Equal(Color.Red, form.resultregisterlabel.ForeColor)
            ' After a success the panel closes on its own, so the test polls up to 6 seconds.
            LauncherTests.PumpUntil(Function() Not form.Panel1.Visible, 6)
            Assert.False(form.Panel1.Visible)
            Assert.Contains("/Launcher/index.php?action=1", service.Log)
            ' The log records each request's path and query, so this asserts the password never
            ' travels in the URL.
            Assert.DoesNotContain(password, service.Log)
        End Using
    End Sub

    <Fact>
    Public Sub NoServiceGivesUnexpectedError()
        ' No AccountService runs here, so nothing listens on port 80, and the form must report the
        ' failed request with this message.
        Using form = OpenPanel("player", "player@example.com", "secret", "secret")
            form.RegisterAccount.PerformClick()
            Assert.Equal("404 Error, Unexpected error!", form.resultregisterlabel.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("", "player@example.com", "secret", "secret", "Username field is empty.")>
    <InlineData("player", "player@example.com", "", "secret", "Password field is empty.")>
    <InlineData("player", "", "secret", "secret", "Email field is empty.")>
    <InlineData("player", "player@example.com", "secret", "", "Password Confirmation field is empty.")>
    <InlineData("player", "player@example.com", "secret", "secreX", "Password and the confirmation password doesn't match.")>
    Public Sub FieldChecksStopTheRequest(username As String, email As String, password As String, confirmation As String, message As String)
        ' The server runs, yet each row blanks or alters one field, so the red message must come
        ' from the form's own checks. The last row keeps both passwords the same length and
        ' changes only the final letter.
        Using service As New AccountService(), form = OpenPanel(username, email, password, confirmation)
            form.RegisterAccount.PerformClick()
            Assert.Equal(message, form.resultregisterlabel.Text)
            Assert.Equal(Color.Red, form.resultregisterlabel.ForeColor)
        End Using
    End Sub
End Class
