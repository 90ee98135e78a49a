Partial Class FormLicence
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
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents pnllicense As System.Windows.Forms.Panel
    Friend WithEvents btnaccclo As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents KeyPart1Box As System.Windows.Forms.TextBox
    Friend WithEvents KeyPart2Box As System.Windows.Forms.TextBox
    Friend WithEvents KeyPart3Box As System.Windows.Forms.TextBox
    Friend WithEvents KeyPart4Box As System.Windows.Forms.TextBox
    Friend WithEvents KeyPart5Box As System.Windows.Forms.TextBox
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents lbltime As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblpid As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormLicence))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbltime = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.pnllicense = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btncancel = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.KeyPart1Box = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.KeyPart2Box = New System.Windows.Forms.TextBox
        Me.KeyPart3Box = New System.Windows.Forms.TextBox
        Me.KeyPart4Box = New System.Windows.Forms.TextBox
        Me.KeyPart5Box = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnaccclo = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblpid = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnllicense.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(144, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "This Software is Licensed for evaluation only."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbltime
        '
        Me.lbltime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbltime.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltime.Location = New System.Drawing.Point(71, 183)
        Me.lbltime.Name = "lbltime"
        Me.lbltime.Size = New System.Drawing.Size(265, 30)
        Me.lbltime.TabIndex = 4
        Me.lbltime.Text = "15 Evaluation Days Remaining"
        Me.lbltime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbltime, "For any query contact info@vendor.example")
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(48, 224)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.TabStop = False
        Me.Button1.Text = "Enter License Key"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click here to  Enter License Key")
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(203, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 24)
        Me.Button2.TabIndex = 6
        Me.Button2.TabStop = False
        Me.Button2.Text = "Continue Evaluation"
        Me.ToolTip1.SetToolTip(Me.Button2, "Click for Continue Evaluation")
        '
        'pnllicense
        '
        Me.pnllicense.BackColor = System.Drawing.SystemColors.Highlight
        Me.pnllicense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnllicense.Controls.Add(Me.Panel1)
        Me.pnllicense.Controls.Add(Me.Label5)
        Me.pnllicense.Controls.Add(Me.btnaccclo)
        Me.pnllicense.Location = New System.Drawing.Point(5, 40)
        Me.pnllicense.Name = "pnllicense"
        Me.pnllicense.Size = New System.Drawing.Size(411, 184)
        Me.pnllicense.TabIndex = 7
        Me.pnllicense.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btncancel)
        Me.Panel1.Controls.Add(Me.OkButton)
        Me.Panel1.Controls.Add(Me.KeyPart1Box)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.KeyPart2Box)
        Me.Panel1.Controls.Add(Me.KeyPart3Box)
        Me.Panel1.Controls.Add(Me.KeyPart4Box)
        Me.Panel1.Controls.Add(Me.KeyPart5Box)
        Me.Panel1.Location = New System.Drawing.Point(1, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(295, 119)
        Me.Panel1.TabIndex = 8
        '
        'btncancel
        '
        Me.btncancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btncancel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncancel.Location = New System.Drawing.Point(165, 84)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(72, 24)
        Me.btncancel.TabIndex = 7
        Me.btncancel.TabStop = False
        Me.btncancel.Text = "Cancel"
        '
        'OkButton
        '
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OkButton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Location = New System.Drawing.Point(69, 84)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(72, 24)
        Me.OkButton.TabIndex = 6
        Me.OkButton.TabStop = False
        Me.OkButton.Text = "Ok"
        '
        'KeyPart1Box
        '
        Me.KeyPart1Box.Location = New System.Drawing.Point(46, 49)
        Me.KeyPart1Box.MaxLength = 5
        Me.KeyPart1Box.Name = "KeyPart1Box"
        Me.KeyPart1Box.Size = New System.Drawing.Size(42, 20)
        Me.KeyPart1Box.TabIndex = 1
        Me.KeyPart1Box.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 30)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "License Key:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyPart2Box
        '
        Me.KeyPart2Box.Location = New System.Drawing.Point(92, 49)
        Me.KeyPart2Box.MaxLength = 5
        Me.KeyPart2Box.Name = "KeyPart2Box"
        Me.KeyPart2Box.Size = New System.Drawing.Size(42, 20)
        Me.KeyPart2Box.TabIndex = 1
        Me.KeyPart2Box.Text = ""
        '
        'KeyPart3Box
        '
        Me.KeyPart3Box.Location = New System.Drawing.Point(138, 49)
        Me.KeyPart3Box.MaxLength = 5
        Me.KeyPart3Box.Name = "KeyPart3Box"
        Me.KeyPart3Box.Size = New System.Drawing.Size(42, 20)
        Me.KeyPart3Box.TabIndex = 1
        Me.KeyPart3Box.Text = ""
        '
        'KeyPart4Box
        '
        Me.KeyPart4Box.Location = New System.Drawing.Point(184, 49)
        Me.KeyPart4Box.MaxLength = 5
        Me.KeyPart4Box.Name = "KeyPart4Box"
        Me.KeyPart4Box.Size = New System.Drawing.Size(42, 20)
        Me.KeyPart4Box.TabIndex = 1
        Me.KeyPart4Box.Text = ""
        '
        'KeyPart5Box
        '
        Me.KeyPart5Box.Location = New System.Drawing.Point(230, 49)
        Me.KeyPart5Box.MaxLength = 5
        Me.KeyPart5Box.Name = "KeyPart5Box"
        Me.KeyPart5Box.Size = New System.Drawing.Size(42, 20)
        Me.KeyPart5Box.TabIndex = 1
        Me.KeyPart5Box.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(8, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 22)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Enter License No."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnaccclo
        '
        Me.btnaccclo.BackColor = System.Drawing.SystemColors.Control
        Me.btnaccclo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaccclo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnaccclo.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnaccclo.Image = CType(resources.GetObject("btnaccclo.Image"), System.Drawing.Image)
        Me.btnaccclo.Location = New System.Drawing.Point(274, 2)
        Me.btnaccclo.Name = "btnaccclo"
        Me.btnaccclo.Size = New System.Drawing.Size(21, 21)
        Me.btnaccclo.TabIndex = 6
        Me.btnaccclo.TabStop = False
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(372, 184)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(90, 28)
        Me.Button5.TabIndex = 8
        Me.Button5.TabStop = False
        Me.Button5.Text = "Buy On-Line"
        Me.ToolTip1.SetToolTip(Me.Button5, "Click To Buy On-Line")
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(376, 224)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(85, 24)
        Me.Button6.TabIndex = 9
        Me.Button6.TabStop = False
        Me.Button6.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Button6, "Click to Exit")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 63)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblpid
        '
        Me.lblpid.BackColor = System.Drawing.Color.Transparent
        Me.lblpid.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblpid.Location = New System.Drawing.Point(232, 8)
        Me.lblpid.Name = "lblpid"
        Me.lblpid.Size = New System.Drawing.Size(224, 24)
        Me.lblpid.TabIndex = 1
        Me.lblpid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(144, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Product ID "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(8, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(496, 96)
        Me.Panel2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Panel2, "License Key Information")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(467, 32)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Licenses may be purchased On-Line. Connect to the internet then click the ""Buy On" & _
            "-Line"" button. Note:- CD's are not available when purchasing On-Line."
        Me.ToolTip1.SetToolTip(Me.Label3, "License Key Information")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 49)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "You are hereby granted a license to use this software for a period of up to 15 da" & _
            "ys. If you want to continue using this software beyond the evaluation period you" & _
            " must purchase a license Key for $ 49.00."
        Me.ToolTip1.SetToolTip(Me.Label2, "License Key Information")
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 0
        Me.ToolTip1.ReshowDelay = 0
        Me.ToolTip1.ShowAlways = True
        '
        'FormLicence
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.pnllicense)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lbltime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblpid)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormLicence"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SEO Scores by Prisalix Technology"
        Me.ClientSize = New System.Drawing.Size(526, 252)
        Me.pnllicense.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
