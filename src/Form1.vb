Imports System.Net
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Holds the window position computed during a drag; it is reused on every MouseMove.
    ''' </summary>
    Private Point As New Point
    ''' <summary>
    ''' Offset of the cursor from the form's top-left corner, captured on MouseDown so the grabbed
    ''' point stays under the cursor while dragging.
    ''' </summary>
    Private X As Integer, Y As Integer

    ''' <summary>
    ''' Dragging works only from Button4 with the left button held. Example: form at (100,100),
    ''' pressed at (130,110) gives offset (30,10); the cursor then moving to (200,150) puts the form
    ''' at (170,140).
    ''' </summary>
    Private Sub Form_MouseMove(sender As Object, e As MouseEventArgs) Handles Button4.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Point = Control.MousePosition
            Point.X -= X
            Point.Y -= Y
            Location = Point
        End If
    End Sub

    ''' <summary>
    ''' Must fire before MouseMove so X and Y are set; otherwise the first drag would use a stale
    ''' offset.
    ''' </summary>
    Private Sub Form_MouseDown(sender As Object, e As MouseEventArgs) Handles Button4.MouseDown
        X = Control.MousePosition.X - Location.X
        Y = Control.MousePosition.Y - Location.Y
    End Sub
    Private Sub registrationaccountpanel_Click(sender As Object, e As EventArgs) Handles registrationaccountpanel.Click
        Panel1.Visible = True
        ' The loop never yields, so the panel reaches 387 before the handler returns. If it is
        ' already 387 or wider, nothing changes. Timer1_Tick resets it to 10, so it grows from
        ' there on the next open.
        Do Until Panel1.Width >= 387
            Panel1.Width += 1
        Loop
    End Sub

    Private Sub Exitappbut_Click(sender As Object, e As EventArgs) Handles Exitappbut.Click
        Me.Close()
    End Sub

    Private Sub MinimAppBut_Click(sender As Object, e As EventArgs) Handles MinimAppBut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub RegisterAccount_Click(sender As Object, e As EventArgs) Handles RegisterAccount.Click
        ' Fields are checked in a fixed order: username, password, email, confirmation. Only the
        ' first empty one is reported, and the request is sent only when all are filled and the
        ' passwords match.
        If registerusername.Text = "" Then
            resultregisterlabel.ForeColor = Color.Red
            resultregisterlabel.Text = "Username field is empty."
        Else
            If registerpassword.Text = "" Then
                resultregisterlabel.ForeColor = Color.Red
                resultregisterlabel.Text = "Password field is empty."
            Else
                If registeremail.Text = "" Then
                    resultregisterlabel.ForeColor = Color.Red
                    resultregisterlabel.Text = "Email field is empty."
                Else
                    If registerconfirmpassword.Text = "" Then
                        resultregisterlabel.ForeColor = Color.Red
                        resultregisterlabel.Text = "Password Confirmation field is empty."
                    Else
                        If registerpassword.Text = registerconfirmpassword.Text Then
                        accountregistration()
                        Else
                            resultregisterlabel.ForeColor = Color.Red
                            resultregisterlabel.Text = "Password and the confirmation password doesn't match."
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Sub accountregistration()
        ' Any exception from the request or response jumps to GotoError.
        On Error GoTo GotoError
        Dim req As HttpWebRequest = HttpWebRequest.Create("http://localhost/Launcher/index.php?action=1")
        req.Method = "POST"
        req.ContentType = "application/x-www-form-urlencoded"
        Dim sw As New StreamWriter(req.GetRequestStream)
        ' EscapeDataString keeps "&" and "=" typed by the user from splitting or merging form
        ' fields.
        sw.Write("username=" & Uri.EscapeDataString(registerusername.Text) & "&password=" & Uri.EscapeDataString(registerpassword.Text) & "&confirmpass=" & Uri.EscapeDataString(registerconfirmpassword.Text) & "&email=" & Uri.EscapeDataString(registeremail.Text))
        sw.Close()
        Dim res As HttpWebResponse = req.GetResponse
        Dim sr As New StreamReader(res.GetResponseStream)
        Dim result As String = sr.ReadToEnd
        sr.Close()
        res.Close()
        ' The server's reply is compared as raw text. "3" means created and "2" means the name is
        ' taken.
        If result = "3" Then
            resultregisterlabel.ForeColor = Color.Lime
            resultregisterlabel.Text = "Account successfully created, you may login now."
            ' After five seconds Timer1_Tick hides the panel again.
            Timer1.Interval = 5000
            Timer1.Start()
            Exit Sub
        ElseIf result = "2" Then
            resultregisterlabel.ForeColor = Color.Red
            resultregisterlabel.Text = "Account already exists, please try another one."
            Exit Sub
        End If
' This is reached both by exceptions and by falling through when the reply is neither "3" nor "2".
GotoError:
        resultregisterlabel.ForeColor = Color.Red
        resultregisterlabel.Text = "404 Error, Unexpected error!"
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        registrationaccountpanel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Hovering over any of these four controls widens the sidebar to its expanded width.
    ''' </summary>
    Private Sub PictureBox4_MouseEnter(sender As Object, e As EventArgs) Handles registrationaccountpanel.MouseEnter, PictureBox4.MouseEnter, ccontrolpanel.MouseEnter, Panel2.MouseEnter
        Panel2.Width = 139
        ccontrolpanel.Text = "Control Panel"
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts collapsed, which is the width Form1_MouseEnter restores.
        Panel2.Width = 41
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The path is resolved against the launcher's own folder, not the current working
        ' directory.
        Process.Start(Path.Combine(Application.StartupPath, "HorizonClient.exe"))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Acts as a one-shot: it stops itself after the first tick and leaves Panel1 hidden at width
    ''' 10.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Panel1.Visible = False
        Panel1.Width = 10
        Timer1.Stop()
    End Sub
    Private Sub Form1_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Collapses the sidebar only while it is expanded, when the cursor returns to the form's
        ' own surface.
        If Panel2.Width = 139 Then
            Panel2.Width = 41
            ccontrolpanel.Text = "CP          ontrol Panel"
        End If
    End Sub
End Class
