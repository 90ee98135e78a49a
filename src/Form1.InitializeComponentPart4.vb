Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Label80.Location = New System.Drawing.Point(16, 26)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(520, 24)
        Me.Label80.TabIndex = 47
        Me.Label80.Text = "Description: This report shows the postion of your website in the search engine."
        Me.CurrentUrlLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentUrlLabel2.Location = New System.Drawing.Point(56, 9)
        Me.CurrentUrlLabel2.Name = "CurrentUrlLabel2"
        Me.CurrentUrlLabel2.Size = New System.Drawing.Size(408, 16)
        Me.CurrentUrlLabel2.TabIndex = 46
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Blue
        Me.Label81.Location = New System.Drawing.Point(64, 552)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(200, 22)
        Me.Label81.TabIndex = 44
        Me.Label81.Text = "Searching the Results......"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label81.Visible = False
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 9)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 16)
        Me.Label82.TabIndex = 42
        Me.Label82.Text = "URL"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblrankM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrankM.Location = New System.Drawing.Point(568, 82)
        Me.lblrankM.Name = "lblrankM"
        Me.lblrankM.Size = New System.Drawing.Size(96, 24)
        Me.lblrankM.TabIndex = 51
        Me.lblrankM.Text = "0"
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(400, 82)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(184, 24)
        Me.Label83.TabIndex = 49
        Me.Label83.Text = "Ranking Found So Far"
        Me.Label84.Location = New System.Drawing.Point(570, 8)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(96, 32)
        Me.Label84.TabIndex = 57
        Me.Label84.Visible = False
        Me.Label85.Location = New System.Drawing.Point(474, 8)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(96, 32)
        Me.Label85.TabIndex = 58
        Me.Label85.Text = "Waiting for"
        Me.Label85.Visible = False
        Me.MsnOnlySecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MsnOnlySecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsnOnlySecondaryButton.Location = New System.Drawing.Point(440, 552)
        Me.MsnOnlySecondaryButton.Name = "MsnOnlySecondaryButton"
        Me.MsnOnlySecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.MsnOnlySecondaryButton.TabIndex = 14
        Me.MsnOnlySecondaryButton.Text = "Stop && Generate Report"
        Me.MsnOnlyActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.MsnOnlyActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsnOnlyActionButton.Location = New System.Drawing.Point(312, 552)
        Me.MsnOnlyActionButton.Name = "MsnOnlyActionButton"
        Me.MsnOnlyActionButton.Size = New System.Drawing.Size(96, 24)
        Me.MsnOnlyActionButton.TabIndex = 14
        Me.MsnOnlyActionButton.Text = "Stop"
        Me.YahooOnlyPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.YahooOnlyPanel.Controls.Add(Me.SearchEngineLabel)
        Me.YahooOnlyPanel.Controls.Add(Me.Label70)
        Me.YahooOnlyPanel.Controls.Add(Me.lblkeyY)
        Me.YahooOnlyPanel.Controls.Add(Me.Label71)
        Me.YahooOnlyPanel.Controls.Add(Me.ListView9)
        Me.YahooOnlyPanel.Controls.Add(Me.Label72)
        Me.YahooOnlyPanel.Controls.Add(Me.CurrentUrlLabel3)
        Me.YahooOnlyPanel.Controls.Add(Me.Label73)
        Me.YahooOnlyPanel.Controls.Add(Me.Label74)
        Me.YahooOnlyPanel.Controls.Add(Me.lblrankY)
        Me.YahooOnlyPanel.Controls.Add(Me.Label75)
        Me.YahooOnlyPanel.Controls.Add(Me.Label76)
        Me.YahooOnlyPanel.Controls.Add(Me.Label77)
        Me.YahooOnlyPanel.Controls.Add(Me.YahooOnlySecondaryButton)
        Me.YahooOnlyPanel.Controls.Add(Me.YahooOnlyActionButton)
        Me.YahooOnlyPanel.Location = New System.Drawing.Point(160, 224)
        Me.YahooOnlyPanel.Name = "YahooOnlyPanel"
        Me.YahooOnlyPanel.Size = New System.Drawing.Size(488, 408)
        Me.YahooOnlyPanel.TabIndex = 16
        Me.SearchEngineLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchEngineLabel.Location = New System.Drawing.Point(16, 51)
        Me.SearchEngineLabel.Name = "SearchEngineLabel"
        Me.SearchEngineLabel.Size = New System.Drawing.Size(520, 24)
        Me.SearchEngineLabel.TabIndex = 54
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Firebrick
        Me.Label70.Location = New System.Drawing.Point(25, 536)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(632, 16)
        Me.Label70.TabIndex = 53
        Me.lblkeyY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkeyY.Location = New System.Drawing.Point(136, 82)
        Me.lblkeyY.Name = "lblkeyY"
        Me.lblkeyY.Size = New System.Drawing.Size(96, 24)
        Me.lblkeyY.TabIndex = 52
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(16, 82)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(144, 24)
        Me.Label71.TabIndex = 50
        Me.Label71.Text = "Total Keywords"
        Me.ListView9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ListView9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView9.FullRowSelect = True
        Me.ListView9.GridLines = True
        Me.ListView9.Location = New System.Drawing.Point(48, 120)
        Me.ListView9.Name = "ListView9"
        Me.ListView9.Size = New System.Drawing.Size(568, 411)
        Me.ListView9.TabIndex = 48
        Me.ListView9.View = System.Windows.Forms.View.Details
        Me.ColumnHeader19.Text = "Keyword"
        Me.ColumnHeader19.Width = 343
        Me.ColumnHeader20.Text = "Yahoo"
        Me.ColumnHeader20.Width = 219
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(16, 26)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(520, 24)
        Me.Label72.TabIndex = 47
        Me.Label72.Text = "Description: This report shows the postion of your website in the search engine."
        Me.CurrentUrlLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentUrlLabel3.Location = New System.Drawing.Point(56, 9)
        Me.CurrentUrlLabel3.Name = "CurrentUrlLabel3"
        Me.CurrentUrlLabel3.Size = New System.Drawing.Size(408, 16)
        Me.CurrentUrlLabel3.TabIndex = 46
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Label73.Location = New System.Drawing.Point(64, 552)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(200, 22)
        Me.Label73.TabIndex = 44
        Me.Label73.Text = "Searching the Results......"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label73.Visible = False
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(8, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 16)
        Me.Label74.TabIndex = 42
        Me.Label74.Text = "URL"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblrankY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrankY.Location = New System.Drawing.Point(568, 82)
        Me.lblrankY.Name = "lblrankY"
        Me.lblrankY.Size = New System.Drawing.Size(96, 24)
        Me.lblrankY.TabIndex = 51
        Me.lblrankY.Text = "0"
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(400, 82)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(184, 24)
        Me.Label75.TabIndex = 49
        Me.Label75.Text = "Ranking Found So Far"
        Me.Label76.Location = New System.Drawing.Point(570, 8)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(96, 32)
        Me.Label76.TabIndex = 57
        Me.Label76.Visible = False
        Me.Label77.Location = New System.Drawing.Point(474, 8)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(96, 32)
        Me.Label77.TabIndex = 58
        Me.Label77.Text = "Waiting for"
        Me.Label77.Visible = False
        Me.YahooOnlySecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.YahooOnlySecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YahooOnlySecondaryButton.Location = New System.Drawing.Point(440, 552)
        Me.YahooOnlySecondaryButton.Name = "YahooOnlySecondaryButton"
        Me.YahooOnlySecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.YahooOnlySecondaryButton.TabIndex = 14
        Me.YahooOnlySecondaryButton.Text = "Stop && Generate Report"
        Me.YahooOnlyActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.YahooOnlyActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YahooOnlyActionButton.Location = New System.Drawing.Point(312, 552)
        Me.YahooOnlyActionButton.Name = "YahooOnlyActionButton"
        Me.YahooOnlyActionButton.Size = New System.Drawing.Size(96, 24)
        Me.YahooOnlyActionButton.TabIndex = 14
        Me.YahooOnlyActionButton.Text = "Stop"
        Me.pnlGgrnkfund.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlGgrnkfund.Controls.Add(Me.lblGSRE)
        Me.pnlGgrnkfund.Controls.Add(Me.Label62)
        Me.pnlGgrnkfund.Controls.Add(Me.lblkeyG)
        Me.pnlGgrnkfund.Controls.Add(Me.Label63)
        Me.pnlGgrnkfund.Controls.Add(Me.ListView8)
        Me.pnlGgrnkfund.Controls.Add(Me.Label64)
        Me.pnlGgrnkfund.Controls.Add(Me.CurrentUrlLabel)
        Me.pnlGgrnkfund.Controls.Add(Me.Label65)
        Me.pnlGgrnkfund.Controls.Add(Me.Label66)
        Me.pnlGgrnkfund.Controls.Add(Me.lblrankG)
        Me.pnlGgrnkfund.Controls.Add(Me.Label67)
        Me.pnlGgrnkfund.Controls.Add(Me.Label68)
        Me.pnlGgrnkfund.Controls.Add(Me.Label69)
        Me.pnlGgrnkfund.Controls.Add(Me.GoogleOnlySecondaryButton)
        Me.pnlGgrnkfund.Controls.Add(Me.GoogleOnlyActionButton)
        Me.pnlGgrnkfund.Location = New System.Drawing.Point(104, 24)
        Me.pnlGgrnkfund.Name = "pnlGgrnkfund"
        Me.pnlGgrnkfund.Size = New System.Drawing.Size(40, 48)
        Me.pnlGgrnkfund.TabIndex = 15
        Me.lblGSRE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSRE.Location = New System.Drawing.Point(16, 51)
        Me.lblGSRE.Name = "lblGSRE"
        Me.lblGSRE.Size = New System.Drawing.Size(520, 24)
        Me.lblGSRE.TabIndex = 54
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Firebrick
        Me.Label62.Location = New System.Drawing.Point(25, 536)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(632, 16)
        Me.Label62.TabIndex = 53
        Me.lblkeyG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkeyG.Location = New System.Drawing.Point(136, 82)
        Me.lblkeyG.Name = "lblkeyG"
        Me.lblkeyG.Size = New System.Drawing.Size(96, 24)
        Me.lblkeyG.TabIndex = 52
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(16, 82)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(144, 24)
        Me.Label63.TabIndex = 50
        Me.Label63.Text = "Total Keywords"
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18})
        Me.ListView8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView8.FullRowSelect = True
        Me.ListView8.GridLines = True
        Me.ListView8.Location = New System.Drawing.Point(51, 120)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.Size = New System.Drawing.Size(568, 411)
        Me.ListView8.TabIndex = 48
        Me.ListView8.View = System.Windows.Forms.View.Details
        Me.ColumnHeader17.Text = "Keyword"
        Me.ColumnHeader17.Width = 343
        Me.ColumnHeader18.Text = "Google"
        Me.ColumnHeader18.Width = 219
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(16, 26)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(520, 24)
        Me.Label64.TabIndex = 47
        Me.Label64.Text = "Description: This report shows the postion of your website in the search engine."
        Me.CurrentUrlLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentUrlLabel.Location = New System.Drawing.Point(56, 9)
        Me.CurrentUrlLabel.Name = "CurrentUrlLabel"
        Me.CurrentUrlLabel.Size = New System.Drawing.Size(408, 16)
        Me.CurrentUrlLabel.TabIndex = 46
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(56, 552)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(200, 22)
        Me.Label65.TabIndex = 44
        Me.Label65.Text = "Searching the Results......"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label65.Visible = False
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(8, 9)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(40, 16)
        Me.Label66.TabIndex = 42
        Me.Label66.Text = "URL"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblrankG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrankG.Location = New System.Drawing.Point(568, 82)
        Me.lblrankG.Name = "lblrankG"
        Me.lblrankG.Size = New System.Drawing.Size(96, 24)
        Me.lblrankG.TabIndex = 51
        Me.lblrankG.Text = "0"
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(400, 82)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(184, 24)
        Me.Label67.TabIndex = 49
        Me.Label67.Text = "Ranking Found So Far"
        Me.Label68.Location = New System.Drawing.Point(570, 8)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 32)
        Me.Label68.TabIndex = 57
        Me.Label68.Visible = False
        Me.Label69.Location = New System.Drawing.Point(474, 8)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(96, 32)
        Me.Label69.TabIndex = 58
        Me.Label69.Text = "Waiting for"
        Me.Label69.Visible = False
        Me.GoogleOnlySecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoogleOnlySecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleOnlySecondaryButton.Location = New System.Drawing.Point(446, 552)
        Me.GoogleOnlySecondaryButton.Name = "GoogleOnlySecondaryButton"
        Me.GoogleOnlySecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.GoogleOnlySecondaryButton.TabIndex = 14
        Me.GoogleOnlySecondaryButton.Text = "Stop && Generate Report"
        Me.GoogleOnlyActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoogleOnlyActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleOnlyActionButton.Location = New System.Drawing.Point(336, 552)
        Me.GoogleOnlyActionButton.Name = "GoogleOnlyActionButton"
        Me.GoogleOnlyActionButton.Size = New System.Drawing.Size(96, 24)
        Me.GoogleOnlyActionButton.TabIndex = 14
        Me.GoogleOnlyActionButton.Text = "Stop"
        Me.pnlYMrnkfund.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlYMrnkfund.Controls.Add(Me.lblymSRE)
        Me.pnlYMrnkfund.Controls.Add(Me.Label49)
        Me.pnlYMrnkfund.Controls.Add(Me.lblkeyYM)
        Me.pnlYMrnkfund.Controls.Add(Me.Label55)
        Me.pnlYMrnkfund.Controls.Add(Me.ListView7)
        Me.pnlYMrnkfund.Controls.Add(Me.Label56)
        Me.pnlYMrnkfund.Controls.Add(Me.lblym)
        Me.pnlYMrnkfund.Controls.Add(Me.Label57)
        Me.pnlYMrnkfund.Controls.Add(Me.Label58)
        Me.pnlYMrnkfund.Controls.Add(Me.lblrankYM)
        Me.pnlYMrnkfund.Controls.Add(Me.Label59)
        Me.pnlYMrnkfund.Controls.Add(Me.Label60)
        Me.pnlYMrnkfund.Controls.Add(Me.Label61)
        Me.pnlYMrnkfund.Controls.Add(Me.YahooMsnSecondaryButton)
        Me.pnlYMrnkfund.Controls.Add(Me.YahooMsnActionButton)
        Me.pnlYMrnkfund.Location = New System.Drawing.Point(336, 24)
        Me.pnlYMrnkfund.Name = "pnlYMrnkfund"
        Me.pnlYMrnkfund.Size = New System.Drawing.Size(32, 40)
        Me.pnlYMrnkfund.TabIndex = 14
        Me.lblymSRE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblymSRE.Location = New System.Drawing.Point(16, 51)
        Me.lblymSRE.Name = "lblymSRE"
        Me.lblymSRE.Size = New System.Drawing.Size(520, 24)
        Me.lblymSRE.TabIndex = 54
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Firebrick
        Me.Label49.Location = New System.Drawing.Point(25, 536)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(632, 16)
        Me.Label49.TabIndex = 53
        Me.lblkeyYM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkeyYM.Location = New System.Drawing.Point(136, 82)
        Me.lblkeyYM.Name = "lblkeyYM"
        Me.lblkeyYM.Size = New System.Drawing.Size(96, 24)
        Me.lblkeyYM.TabIndex = 52
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(16, 82)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(144, 24)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "Total Keywords"
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        Me.ListView7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView7.FullRowSelect = True
        Me.ListView7.GridLines = True
        Me.ListView7.Location = New System.Drawing.Point(8, 120)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(664, 411)
        Me.ListView7.TabIndex = 48
        Me.ListView7.View = System.Windows.Forms.View.Details
        Me.ColumnHeader14.Text = "Keyword"
        Me.ColumnHeader14.Width = 302
        Me.ColumnHeader15.Text = "Yahoo"
        Me.ColumnHeader15.Width = 188
        Me.ColumnHeader16.Text = "MSN"
        Me.ColumnHeader16.Width = 167
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(16, 26)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(520, 24)
        Me.Label56.TabIndex = 47
        Me.Label56.Text = "Description: This report shows the postion of your website in the search engine."
        Me.lblym.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblym.Location = New System.Drawing.Point(56, 9)
        Me.lblym.Name = "lblym"
        Me.lblym.Size = New System.Drawing.Size(408, 16)
        Me.lblym.TabIndex = 46
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(104, 552)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(200, 22)
        Me.Label57.TabIndex = 44
        Me.Label57.Text = "Searching the Results......"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label57.Visible = False
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(8, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 16)
        Me.Label58.TabIndex = 42
        Me.Label58.Text = "URL"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblrankYM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrankYM.Location = New System.Drawing.Point(568, 82)
        Me.lblrankYM.Name = "lblrankYM"
        Me.lblrankYM.Size = New System.Drawing.Size(96, 24)
        Me.lblrankYM.TabIndex = 51
        Me.lblrankYM.Text = "0"
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(400, 82)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(184, 24)
        Me.Label59.TabIndex = 49
        Me.Label59.Text = "Ranking Found So Far"
        Me.Label60.Location = New System.Drawing.Point(570, 8)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(96, 32)
        Me.Label60.TabIndex = 57
        Me.Label60.Visible = False
        Me.Label61.Location = New System.Drawing.Point(474, 8)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(96, 32)
        Me.Label61.TabIndex = 58
        Me.Label61.Text = "Waiting for"
        Me.Label61.Visible = False
        Me.YahooMsnSecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.YahooMsnSecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YahooMsnSecondaryButton.Location = New System.Drawing.Point(472, 552)
        Me.YahooMsnSecondaryButton.Name = "YahooMsnSecondaryButton"
        Me.YahooMsnSecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.YahooMsnSecondaryButton.TabIndex = 14
        Me.YahooMsnSecondaryButton.Text = "Stop && Generate Report"
        Me.YahooMsnActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.YahooMsnActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YahooMsnActionButton.Location = New System.Drawing.Point(360, 552)
        Me.YahooMsnActionButton.Name = "YahooMsnActionButton"
        Me.YahooMsnActionButton.Size = New System.Drawing.Size(96, 24)
        Me.YahooMsnActionButton.TabIndex = 14
        Me.YahooMsnActionButton.Text = "Stop"
        Me.GoogleYahooPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.GoogleYahooPanel.Controls.Add(Me.Label45)
        Me.GoogleYahooPanel.Controls.Add(Me.Label46)
        Me.GoogleYahooPanel.Controls.Add(Me.lblkeyGY)
        Me.GoogleYahooPanel.Controls.Add(Me.Label47)
        Me.GoogleYahooPanel.Controls.Add(Me.ListView6)
        Me.GoogleYahooPanel.Controls.Add(Me.Label48)
        Me.GoogleYahooPanel.Controls.Add(Me.GoogleYahooUrlLabel)
        Me.GoogleYahooPanel.Controls.Add(Me.Label50)
        Me.GoogleYahooPanel.Controls.Add(Me.Label51)
        Me.GoogleYahooPanel.Controls.Add(Me.lblrankGY)
        Me.GoogleYahooPanel.Controls.Add(Me.Label52)
        Me.GoogleYahooPanel.Controls.Add(Me.Label53)
        Me.GoogleYahooPanel.Controls.Add(Me.Label54)
        Me.GoogleYahooPanel.Controls.Add(Me.GoogleYahooSecondaryButton)
        Me.GoogleYahooPanel.Controls.Add(Me.GoogleYahooActionButton)
        Me.GoogleYahooPanel.Location = New System.Drawing.Point(160, 16)
        Me.GoogleYahooPanel.Name = "GoogleYahooPanel"
        Me.GoogleYahooPanel.Size = New System.Drawing.Size(64, 40)
        Me.GoogleYahooPanel.TabIndex = 13
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(16, 51)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(520, 24)
        Me.Label45.TabIndex = 54
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Firebrick
        Me.Label46.Location = New System.Drawing.Point(25, 536)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(632, 16)
        Me.Label46.TabIndex = 53
        Me.lblkeyGY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkeyGY.Location = New System.Drawing.Point(136, 82)
        Me.lblkeyGY.Name = "lblkeyGY"
        Me.lblkeyGY.Size = New System.Drawing.Size(96, 24)
        Me.lblkeyGY.TabIndex = 52
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(16, 82)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(144, 24)
        Me.Label47.TabIndex = 50
        Me.Label47.Text = "Total Keywords"
        Me.ListView6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.ListView6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView6.FullRowSelect = True
        Me.ListView6.GridLines = True
        Me.ListView6.Location = New System.Drawing.Point(8, 120)
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(664, 411)
        Me.ListView6.TabIndex = 48
        Me.ListView6.View = System.Windows.Forms.View.Details
        Me.ColumnHeader11.Text = "Keyword"
        Me.ColumnHeader11.Width = 302
        Me.ColumnHeader12.Text = "Google"
        Me.ColumnHeader12.Width = 188
        Me.ColumnHeader13.Text = "Yahoo"
        Me.ColumnHeader13.Width = 167
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(16, 26)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(520, 24)
        Me.Label48.TabIndex = 47
        Me.Label48.Text = "Description: This report shows the postion of your website in the search engine."
        Me.GoogleYahooUrlLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleYahooUrlLabel.Location = New System.Drawing.Point(56, 9)
        Me.GoogleYahooUrlLabel.Name = "GoogleYahooUrlLabel"
        Me.GoogleYahooUrlLabel.Size = New System.Drawing.Size(408, 16)
        Me.GoogleYahooUrlLabel.TabIndex = 46
        Me.GoogleYahooUrlLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(104, 552)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(200, 22)
        Me.Label50.TabIndex = 44
        Me.Label50.Text = "Searching the Results......"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label50.Visible = False
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 9)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 16)
        Me.Label51.TabIndex = 42
        Me.Label51.Text = "URL:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblrankGY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrankGY.Location = New System.Drawing.Point(568, 82)
        Me.lblrankGY.Name = "lblrankGY"
        Me.lblrankGY.Size = New System.Drawing.Size(96, 24)
        Me.lblrankGY.TabIndex = 51
        Me.lblrankGY.Text = "0"
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(400, 82)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(184, 24)
        Me.Label52.TabIndex = 49
        Me.Label52.Text = "Ranking Found So Far"
        Me.Label53.Location = New System.Drawing.Point(570, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(96, 32)
        Me.Label53.TabIndex = 57
        Me.Label53.Visible = False
        Me.Label54.Location = New System.Drawing.Point(474, 8)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 32)
        Me.Label54.TabIndex = 58
        Me.Label54.Text = "Waiting for"
        Me.Label54.Visible = False
        Me.GoogleYahooSecondaryButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoogleYahooSecondaryButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleYahooSecondaryButton.Location = New System.Drawing.Point(472, 552)
        Me.GoogleYahooSecondaryButton.Name = "GoogleYahooSecondaryButton"
        Me.GoogleYahooSecondaryButton.Size = New System.Drawing.Size(168, 24)
        Me.GoogleYahooSecondaryButton.TabIndex = 14
        Me.GoogleYahooSecondaryButton.Text = "Stop && Generate Report"
        Me.GoogleYahooActionButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GoogleYahooActionButton.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoogleYahooActionButton.Location = New System.Drawing.Point(360, 552)
        Me.GoogleYahooActionButton.Name = "GoogleYahooActionButton"
        Me.GoogleYahooActionButton.Size = New System.Drawing.Size(96, 24)
        Me.GoogleYahooActionButton.TabIndex = 14
        Me.GoogleYahooActionButton.Text = "Stop"
        Me.AllEnginesPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.AllEnginesPanel.Controls.Add(Me.AllEnginesSecondaryButton)
        Me.AllEnginesPanel.Controls.Add(Me.AllEnginesActionButton)
        Me.AllEnginesPanel.Controls.Add(Me.Label20)
        Me.AllEnginesPanel.Controls.Add(Me.Label29)
        Me.AllEnginesPanel.Controls.Add(Me.lblkey1)
        Me.AllEnginesPanel.Controls.Add(Me.Label31)
        Me.AllEnginesPanel.Controls.Add(Me.ListView5)
        Me.AllEnginesPanel.Controls.Add(Me.Label32)
        Me.AllEnginesPanel.Controls.Add(Me.Label33)
        Me.AllEnginesPanel.Controls.Add(Me.Label34)
    End Sub

End Class
