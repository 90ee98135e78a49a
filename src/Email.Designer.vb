<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Email
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtmainname As System.Windows.Forms.TextBox
    Friend WithEvents txtyemail As System.Windows.Forms.TextBox
    Friend WithEvents txtyname As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents YourEmailLabel As System.Windows.Forms.Label
    Friend WithEvents txtmainemail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Email))
        Me.Button5 = New System.Windows.Forms.Button
        Me.txtmainemail = New System.Windows.Forms.TextBox
        Me.txtmainname = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label142 = New System.Windows.Forms.Label
        Me.txtyname = New System.Windows.Forms.TextBox
        Me.txtyemail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.YourEmailLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(160, 184)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(56, 24)
        Me.Button5.TabIndex = 8011
        Me.Button5.Text = "Submit"
        '
        'txtmainemail
        '
        Me.txtmainemail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmainemail.Location = New System.Drawing.Point(128, 144)
        Me.txtmainemail.Name = "txtmainemail"
        Me.txtmainemail.Size = New System.Drawing.Size(184, 20)
        Me.txtmainemail.TabIndex = 8010
        Me.txtmainemail.Text = ""
        '
        'txtmainname
        '
        Me.txtmainname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmainname.Location = New System.Drawing.Point(128, 112)
        Me.txtmainname.Name = "txtmainname"
        Me.txtmainname.Size = New System.Drawing.Size(184, 20)
        Me.txtmainname.TabIndex = 8009
        Me.txtmainname.Text = ""
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Purple
        Me.Label140.Location = New System.Drawing.Point(8, 144)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(115, 24)
        Me.Label140.TabIndex = 8006
        Me.Label140.Text = "Friend's E-mail:"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Purple
        Me.Label141.Location = New System.Drawing.Point(8, 112)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(112, 24)
        Me.Label141.TabIndex = 8005
        Me.Label141.Text = "Friend's Name:"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(224, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 24)
        Me.Button1.TabIndex = 8012
        Me.Button1.Text = "Cancel"
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(8, 4)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(304, 36)
        Me.Label142.TabIndex = 8012
        Me.Label142.Text = "Please tell one of your friends about our software by entering their name and e-m" & _
        "ail address below:"
        '
        'txtyname
        '
        Me.txtyname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyname.Location = New System.Drawing.Point(128, 48)
        Me.txtyname.Name = "txtyname"
        Me.txtyname.Size = New System.Drawing.Size(184, 20)
        Me.txtyname.TabIndex = 8007
        Me.txtyname.Text = ""
        '
        'txtyemail
        '
        Me.txtyemail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtyemail.Location = New System.Drawing.Point(128, 80)
        Me.txtyemail.Name = "txtyemail"
        Me.txtyemail.Size = New System.Drawing.Size(184, 20)
        Me.txtyemail.TabIndex = 8008
        Me.txtyemail.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 24)
        Me.Label1.TabIndex = 8005
        Me.Label1.Text = "Your Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YourEmailLabel
        '
        Me.YourEmailLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YourEmailLabel.ForeColor = System.Drawing.Color.Purple
        Me.YourEmailLabel.Location = New System.Drawing.Point(8, 80)
        Me.YourEmailLabel.Name = "YourEmailLabel"
        Me.YourEmailLabel.Size = New System.Drawing.Size(112, 24)
        Me.YourEmailLabel.TabIndex = 8006
        Me.YourEmailLabel.Text = "Your E-mail:"
        Me.YourEmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 32)
        Me.Label2.TabIndex = 8013
        Me.Label2.Text = "Please wait!!"
        Me.Label2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(122, 184)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 27)
        Me.PictureBox1.TabIndex = 8014
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Email
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(207, Byte), CType(213, Byte), CType(214, Byte))
        Me.ClientSize = New System.Drawing.Size(318, 220)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label142)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.txtmainemail)
        Me.Controls.Add(Me.txtmainname)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.txtyname)
        Me.Controls.Add(Me.txtyemail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.YourEmailLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Email"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tell a Friend"
        Me.ResumeLayout(False)

    End Sub

End Class
