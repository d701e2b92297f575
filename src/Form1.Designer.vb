<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.registerusername = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.resultregisterlabel = New System.Windows.Forms.Label()
        Me.RegisterAccount = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.registerconfirmpassword = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.registerpassword = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.registeremail = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ccontrolpanel = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.registrationaccountpanel = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Exitappbut = New System.Windows.Forms.Button()
        Me.MinimAppBut = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'registerusername
        '
        Me.registerusername.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.registerusername.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.registerusername.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.registerusername.ForeColor = System.Drawing.Color.White
        Me.registerusername.Location = New System.Drawing.Point(144, 28)
        Me.registerusername.Name = "registerusername"
        Me.registerusername.Size = New System.Drawing.Size(182, 15)
        Me.registerusername.TabIndex = 1
        Me.registerusername.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.resultregisterlabel)
        Me.Panel1.Controls.Add(Me.RegisterAccount)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.registerconfirmpassword)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.registerpassword)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.registeremail)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.registerusername)
        Me.Panel1.Location = New System.Drawing.Point(658, 161)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(10, 217)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Visible = False
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.Silver
        Me.Button3.Location = New System.Drawing.Point(365, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 23)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "X"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'resultregisterlabel
        '
        Me.resultregisterlabel.AutoSize = True
        Me.resultregisterlabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.resultregisterlabel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resultregisterlabel.Location = New System.Drawing.Point(26, 175)
        Me.resultregisterlabel.Name = "resultregisterlabel"
        Me.resultregisterlabel.Size = New System.Drawing.Size(0, 14)
        Me.resultregisterlabel.TabIndex = 10
        '
        'RegisterAccount
        '
        Me.RegisterAccount.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.RegisterAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RegisterAccount.ForeColor = System.Drawing.Color.Silver
        Me.RegisterAccount.Location = New System.Drawing.Point(310, 142)
        Me.RegisterAccount.Name = "RegisterAccount"
        Me.RegisterAccount.Size = New System.Drawing.Size(75, 23)
        Me.RegisterAccount.TabIndex = 9
        Me.RegisterAccount.Text = "Register"
        Me.RegisterAccount.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(26, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Confirm Password :"
        '
        'registerconfirmpassword
        '
        Me.registerconfirmpassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.registerconfirmpassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.registerconfirmpassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.registerconfirmpassword.ForeColor = System.Drawing.Color.White
        Me.registerconfirmpassword.Location = New System.Drawing.Point(144, 103)
        Me.registerconfirmpassword.Name = "registerconfirmpassword"
        Me.registerconfirmpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.registerconfirmpassword.Size = New System.Drawing.Size(182, 15)
        Me.registerconfirmpassword.TabIndex = 7
        Me.registerconfirmpassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(26, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Password :"
        '
        'registerpassword
        '
        Me.registerpassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.registerpassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.registerpassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.registerpassword.ForeColor = System.Drawing.Color.White
        Me.registerpassword.Location = New System.Drawing.Point(144, 78)
        Me.registerpassword.Name = "registerpassword"
        Me.registerpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.registerpassword.Size = New System.Drawing.Size(182, 15)
        Me.registerpassword.TabIndex = 5
        Me.registerpassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(26, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Email :"
        '
        'registeremail
        '
        Me.registeremail.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.registeremail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.registeremail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.registeremail.ForeColor = System.Drawing.Color.White
        Me.registeremail.Location = New System.Drawing.Point(144, 53)
        Me.registeremail.Name = "registeremail"
        Me.registeremail.Size = New System.Drawing.Size(182, 15)
        Me.registeremail.TabIndex = 3
        Me.registeremail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(26, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Username :"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ccontrolpanel)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.registrationaccountpanel)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Location = New System.Drawing.Point(6, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(42, 120)
        Me.Panel2.TabIndex = 3
        '
        'ccontrolpanel
        '
        Me.ccontrolpanel.BackColor = System.Drawing.Color.Green
        Me.ccontrolpanel.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ccontrolpanel.FlatAppearance.BorderSize = 0
        Me.ccontrolpanel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.ccontrolpanel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.ccontrolpanel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ccontrolpanel.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccontrolpanel.ForeColor = System.Drawing.Color.White
        Me.ccontrolpanel.Location = New System.Drawing.Point(0, 2)
        Me.ccontrolpanel.Name = "ccontrolpanel"
        Me.ccontrolpanel.Size = New System.Drawing.Size(132, 28)
        Me.ccontrolpanel.TabIndex = 9
        Me.ccontrolpanel.Text = "CP          ontrol Panel"
        Me.ccontrolpanel.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Highlight
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(42, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 34)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Login"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'registrationaccountpanel
        '
        Me.registrationaccountpanel.BackColor = System.Drawing.SystemColors.Highlight
        Me.registrationaccountpanel.FlatAppearance.BorderSize = 0
        Me.registrationaccountpanel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.registrationaccountpanel.ForeColor = System.Drawing.Color.White
        Me.registrationaccountpanel.Location = New System.Drawing.Point(42, 78)
        Me.registrationaccountpanel.Name = "registrationaccountpanel"
        Me.registrationaccountpanel.Size = New System.Drawing.Size(90, 34)
        Me.registrationaccountpanel.TabIndex = 7
        Me.registrationaccountpanel.Text = "Register"
        Me.registrationaccountpanel.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.Loginicon
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(3, 38)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(34, 34)
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.registericon
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(3, 78)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(34, 34)
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'Timer1
        '
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Highlight
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(894, 507)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(164, 52)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "PLAY"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Exitappbut
        '
        Me.Exitappbut.BackColor = System.Drawing.Color.Brown
        Me.Exitappbut.FlatAppearance.BorderSize = 0
        Me.Exitappbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exitappbut.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exitappbut.ForeColor = System.Drawing.Color.White
        Me.Exitappbut.Location = New System.Drawing.Point(1045, -1)
        Me.Exitappbut.Name = "Exitappbut"
        Me.Exitappbut.Size = New System.Drawing.Size(25, 25)
        Me.Exitappbut.TabIndex = 5
        Me.Exitappbut.Text = "✗"
        Me.Exitappbut.UseVisualStyleBackColor = False
        '
        'MinimAppBut
        '
        Me.MinimAppBut.BackColor = System.Drawing.Color.SeaGreen
        Me.MinimAppBut.FlatAppearance.BorderSize = 0
        Me.MinimAppBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MinimAppBut.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimAppBut.ForeColor = System.Drawing.Color.White
        Me.MinimAppBut.Location = New System.Drawing.Point(1020, -2)
        Me.MinimAppBut.Name = "MinimAppBut"
        Me.MinimAppBut.Size = New System.Drawing.Size(25, 25)
        Me.MinimAppBut.TabIndex = 5
        Me.MinimAppBut.Text = "—"
        Me.MinimAppBut.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightBlue
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightBlue
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(-2, -1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(1075, 23)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Horizon Launcher"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(7, 550)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(482, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Launcher Coded and Designed by Jordan Vale, PHP Coding by Sam Reed, All rights reserve" &
    "d."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1070, 571)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MinimAppBut)
        Me.Controls.Add(Me.Exitappbut)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button4)
        Me.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents registerusername As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents resultregisterlabel As Label
    Friend WithEvents RegisterAccount As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents registerconfirmpassword As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents registerpassword As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents registeremail As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents registrationaccountpanel As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ccontrolpanel As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Exitappbut As Button
    Friend WithEvents MinimAppBut As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label1 As Label
End Class
