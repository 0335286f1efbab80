Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.lblHomeMonthlySumm.Name = "lblHomeMonthlySumm"
		Me.lblHomeMonthlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblHomeMonthlySumm.TabIndex = 182
		Me.lblHomeMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblFinMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFinMonthlySumm.Location = New System.Drawing.Point(248, 112)
		Me.lblFinMonthlySumm.Name = "lblFinMonthlySumm"
		Me.lblFinMonthlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblFinMonthlySumm.TabIndex = 181
		Me.lblFinMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblFoodMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblFoodMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFoodMonthlySumm.Location = New System.Drawing.Point(248, 88)
		Me.lblFoodMonthlySumm.Name = "lblFoodMonthlySumm"
		Me.lblFoodMonthlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblFoodMonthlySumm.TabIndex = 180
		Me.lblFoodMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblEnterMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEnterMonthlySumm.Location = New System.Drawing.Point(248, 64)
		Me.lblEnterMonthlySumm.Name = "lblEnterMonthlySumm"
		Me.lblEnterMonthlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblEnterMonthlySumm.TabIndex = 179
		Me.lblEnterMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblChildrenMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblChildrenMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblChildrenMonthlySumm.Location = New System.Drawing.Point(248, 40)
		Me.lblChildrenMonthlySumm.Name = "lblChildrenMonthlySumm"
		Me.lblChildrenMonthlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblChildrenMonthlySumm.TabIndex = 178
		Me.lblChildrenMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblPersonalFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPersonalFortnightlySumm.Location = New System.Drawing.Point(176, 208)
		Me.lblPersonalFortnightlySumm.Name = "lblPersonalFortnightlySumm"
		Me.lblPersonalFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblPersonalFortnightlySumm.TabIndex = 177
		Me.lblPersonalFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOtherFortnightlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblOtherFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOtherFortnightlySumm.Location = New System.Drawing.Point(176, 184)
		Me.lblOtherFortnightlySumm.Name = "lblOtherFortnightlySumm"
		Me.lblOtherFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblOtherFortnightlySumm.TabIndex = 176
		Me.lblOtherFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblTransFortnightlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblTransFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTransFortnightlySumm.Location = New System.Drawing.Point(176, 232)
		Me.lblTransFortnightlySumm.Name = "lblTransFortnightlySumm"
		Me.lblTransFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblTransFortnightlySumm.TabIndex = 175
		Me.lblTransFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblHealthFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHealthFortnightlySumm.Location = New System.Drawing.Point(176, 160)
		Me.lblHealthFortnightlySumm.Name = "lblHealthFortnightlySumm"
		Me.lblHealthFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblHealthFortnightlySumm.TabIndex = 174
		Me.lblHealthFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblHomeFortnightlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblHomeFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomeFortnightlySumm.Location = New System.Drawing.Point(176, 136)
		Me.lblHomeFortnightlySumm.Name = "lblHomeFortnightlySumm"
		Me.lblHomeFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblHomeFortnightlySumm.TabIndex = 173
		Me.lblHomeFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblFinFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFinFortnightlySumm.Location = New System.Drawing.Point(176, 112)
		Me.lblFinFortnightlySumm.Name = "lblFinFortnightlySumm"
		Me.lblFinFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblFinFortnightlySumm.TabIndex = 172
		Me.lblFinFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblFoodFortnightlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblFoodFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFoodFortnightlySumm.Location = New System.Drawing.Point(176, 88)
		Me.lblFoodFortnightlySumm.Name = "lblFoodFortnightlySumm"
		Me.lblFoodFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblFoodFortnightlySumm.TabIndex = 171
		Me.lblFoodFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblEnterFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEnterFortnightlySumm.Location = New System.Drawing.Point(176, 64)
		Me.lblEnterFortnightlySumm.Name = "lblEnterFortnightlySumm"
		Me.lblEnterFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblEnterFortnightlySumm.TabIndex = 170
		Me.lblEnterFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblChildrenFortnightlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblChildrenFortnightlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblChildrenFortnightlySumm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblChildrenFortnightlySumm.Location = New System.Drawing.Point(176, 40)
		Me.lblChildrenFortnightlySumm.Name = "lblChildrenFortnightlySumm"
		Me.lblChildrenFortnightlySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblChildrenFortnightlySumm.TabIndex = 169
		Me.lblChildrenFortnightlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblPersonalWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPersonalWeeklySumm.Location = New System.Drawing.Point(104, 208)
		Me.lblPersonalWeeklySumm.Name = "lblPersonalWeeklySumm"
		Me.lblPersonalWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblPersonalWeeklySumm.TabIndex = 168
		Me.lblPersonalWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblOtherWeeklySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblOtherWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOtherWeeklySumm.Location = New System.Drawing.Point(104, 184)
		Me.lblOtherWeeklySumm.Name = "lblOtherWeeklySumm"
		Me.lblOtherWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblOtherWeeklySumm.TabIndex = 167
		Me.lblOtherWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblTransWeeklySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblTransWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTransWeeklySumm.Location = New System.Drawing.Point(104, 232)
		Me.lblTransWeeklySumm.Name = "lblTransWeeklySumm"
		Me.lblTransWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblTransWeeklySumm.TabIndex = 166
		Me.lblTransWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblHealthWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHealthWeeklySumm.Location = New System.Drawing.Point(104, 160)
		Me.lblHealthWeeklySumm.Name = "lblHealthWeeklySumm"
		Me.lblHealthWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblHealthWeeklySumm.TabIndex = 165
		Me.lblHealthWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblHomeWeeklySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblHomeWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomeWeeklySumm.Location = New System.Drawing.Point(104, 136)
		Me.lblHomeWeeklySumm.Name = "lblHomeWeeklySumm"
		Me.lblHomeWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblHomeWeeklySumm.TabIndex = 164
		Me.lblHomeWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblFinWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFinWeeklySumm.Location = New System.Drawing.Point(104, 112)
		Me.lblFinWeeklySumm.Name = "lblFinWeeklySumm"
		Me.lblFinWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblFinWeeklySumm.TabIndex = 163
		Me.lblFinWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblFoodWeeklySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblFoodWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFoodWeeklySumm.Location = New System.Drawing.Point(104, 88)
		Me.lblFoodWeeklySumm.Name = "lblFoodWeeklySumm"
		Me.lblFoodWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblFoodWeeklySumm.TabIndex = 162
		Me.lblFoodWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblEntertWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEntertWeeklySumm.Location = New System.Drawing.Point(104, 64)
		Me.lblEntertWeeklySumm.Name = "lblEntertWeeklySumm"
		Me.lblEntertWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblEntertWeeklySumm.TabIndex = 161
		Me.lblEntertWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblChildrenWeeklySumm.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblChildrenWeeklySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblChildrenWeeklySumm.Location = New System.Drawing.Point(104, 40)
		Me.lblChildrenWeeklySumm.Name = "lblChildrenWeeklySumm"
		Me.lblChildrenWeeklySumm.Size = New System.Drawing.Size(64, 16)
		Me.lblChildrenWeeklySumm.TabIndex = 160
		Me.lblChildrenWeeklySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblAnnually.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAnnually.Location = New System.Drawing.Point(464, 16)
		Me.lblAnnually.Name = "lblAnnually"
		Me.lblAnnually.Size = New System.Drawing.Size(56, 16)
		Me.lblAnnually.TabIndex = 159
		Me.lblAnnually.Text = "Annually"
		Me.lblAnnually.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblSixMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSixMonthly.Location = New System.Drawing.Point(392, 16)
		Me.lblSixMonthly.Name = "lblSixMonthly"
		Me.lblSixMonthly.Size = New System.Drawing.Size(56, 16)
		Me.lblSixMonthly.TabIndex = 158
		Me.lblSixMonthly.Text = "6 Monthly"
		Me.lblSixMonthly.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblQuarterly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQuarterly.Location = New System.Drawing.Point(320, 16)
		Me.lblQuarterly.Name = "lblQuarterly"
		Me.lblQuarterly.Size = New System.Drawing.Size(56, 16)
		Me.lblQuarterly.TabIndex = 157
		Me.lblQuarterly.Text = "Quarterly"
		Me.lblQuarterly.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblPersonal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPersonal.Location = New System.Drawing.Point(16, 208)
		Me.lblPersonal.Name = "lblPersonal"
		Me.lblPersonal.Size = New System.Drawing.Size(80, 16)
		Me.lblPersonal.TabIndex = 156
		Me.lblPersonal.Text = "Personal"
		Me.lblPersonal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblOther.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOther.Location = New System.Drawing.Point(16, 184)
		Me.lblOther.Name = "lblOther"
		Me.lblOther.Size = New System.Drawing.Size(80, 16)
		Me.lblOther.TabIndex = 155
		Me.lblOther.Text = "Other"
		Me.lblOther.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblTransport.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTransport.Location = New System.Drawing.Point(16, 232)
		Me.lblTransport.Name = "lblTransport"
		Me.lblTransport.Size = New System.Drawing.Size(80, 16)
		Me.lblTransport.TabIndex = 154
		Me.lblTransport.Text = "Transport"
		Me.lblTransport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblHealth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHealth.Location = New System.Drawing.Point(16, 160)
		Me.lblHealth.Name = "lblHealth"
		Me.lblHealth.Size = New System.Drawing.Size(80, 16)
		Me.lblHealth.TabIndex = 153
		Me.lblHealth.Text = "Health"
		Me.lblHealth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblHome.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHome.Location = New System.Drawing.Point(16, 136)
		Me.lblHome.Name = "lblHome"
		Me.lblHome.Size = New System.Drawing.Size(80, 16)
		Me.lblHome.TabIndex = 152
		Me.lblHome.Text = "Home"
		Me.lblHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblFinancial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFinancial.Location = New System.Drawing.Point(16, 112)
		Me.lblFinancial.Name = "lblFinancial"
		Me.lblFinancial.Size = New System.Drawing.Size(80, 16)
		Me.lblFinancial.TabIndex = 151
		Me.lblFinancial.Text = "Financial"
		Me.lblFinancial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblFood.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lblFood.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFood.Location = New System.Drawing.Point(16, 88)
		Me.lblFood.Name = "lblFood"
		Me.lblFood.Size = New System.Drawing.Size(80, 16)
		Me.lblFood.TabIndex = 150
		Me.lblFood.Text = "Food"
		Me.lblFood.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblEntertainment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEntertainment.Location = New System.Drawing.Point(16, 64)
		Me.lblEntertainment.Name = "lblEntertainment"
		Me.lblEntertainment.Size = New System.Drawing.Size(80, 16)
		Me.lblEntertainment.TabIndex = 149
		Me.lblEntertainment.Text = "Entertainment"
		Me.lblEntertainment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMonthly.Location = New System.Drawing.Point(256, 16)
		Me.lblMonthly.Name = "lblMonthly"
		Me.lblMonthly.Size = New System.Drawing.Size(48, 16)
		Me.lblMonthly.TabIndex = 148
		Me.lblMonthly.Text = "Monthly"
		Me.lblMonthly.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblFortnightly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFortnightly.Location = New System.Drawing.Point(176, 16)
		Me.lblFortnightly.Name = "lblFortnightly"
		Me.lblFortnightly.Size = New System.Drawing.Size(64, 16)
		Me.lblFortnightly.TabIndex = 147
		Me.lblFortnightly.Text = "Fortnightly"
		Me.lblFortnightly.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblWeekly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWeekly.Location = New System.Drawing.Point(112, 16)
		Me.lblWeekly.Name = "lblWeekly"
		Me.lblWeekly.Size = New System.Drawing.Size(48, 16)
		Me.lblWeekly.TabIndex = 146
		Me.lblWeekly.Text = "Weekly"
		Me.lblWeekly.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lbChildren.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.lbChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbChildren.Location = New System.Drawing.Point(16, 40)
		Me.lbChildren.Name = "lbChildren"
		Me.lbChildren.Size = New System.Drawing.Size(80, 16)
		Me.lbChildren.TabIndex = 145
		Me.lbChildren.Text = "Children"
		Me.lbChildren.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Controls.Add(Me.btnGoOnline)
		Me.GroupBox1.Controls.Add(Me.btnCalculator)
		Me.GroupBox1.Controls.Add(Me.btnTaskBar)
		Me.GroupBox1.Controls.Add(Me.btnAbout)
		Me.GroupBox1.Controls.Add(Me.btnClose)
		Me.GroupBox1.Location = New System.Drawing.Point(8, 488)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(736, 48)
		Me.GroupBox1.TabIndex = 1
		Me.GroupBox1.TabStop = False
		'
		'btnGoOnline
		'
		Me.btnGoOnline.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnGoOnline.Location = New System.Drawing.Point(316, 16)
		Me.btnGoOnline.Name = "btnGoOnline"
		Me.btnGoOnline.Size = New System.Drawing.Size(104, 24)
		Me.btnGoOnline.TabIndex = 222
		Me.btnGoOnline.Text = "Go Online"
		Me.ttCloseApp.SetToolTip(Me.btnGoOnline, "This will open a page containing links to the Internet")
		'
		'btnCalculator
		'
		Me.btnCalculator.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnCalculator.Location = New System.Drawing.Point(168, 16)
		Me.btnCalculator.Name = "btnCalculator"
		Me.btnCalculator.Size = New System.Drawing.Size(104, 24)
		Me.btnCalculator.TabIndex = 219
		Me.btnCalculator.Text = "Calculator"
		Me.ttReset.SetToolTip(Me.btnCalculator, "Launch the windows calculator")
		'
		'btnTaskBar
		'
		Me.btnTaskBar.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnTaskBar.Location = New System.Drawing.Point(24, 16)
		Me.btnTaskBar.Name = "btnTaskBar"
		Me.btnTaskBar.Size = New System.Drawing.Size(104, 24)
		Me.btnTaskBar.TabIndex = 218
		Me.btnTaskBar.Text = "To Taskbar"
		Me.ttCloseApp.SetToolTip(Me.btnTaskBar, "Send application to the task bar and do not close")
		'
		'btnAbout
		'
		Me.btnAbout.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnAbout.Location = New System.Drawing.Point(464, 16)
		Me.btnAbout.Name = "btnAbout"
		Me.btnAbout.Size = New System.Drawing.Size(104, 24)
		Me.btnAbout.TabIndex = 220
		Me.btnAbout.Text = "About"
		Me.ttCloseApp.SetToolTip(Me.btnAbout, "About Basic Budget")
		'
		'btnClose
		'
		Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnClose.Location = New System.Drawing.Point(608, 16)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(104, 24)
		Me.btnClose.TabIndex = 221
		Me.btnClose.Text = "Close"
		Me.ttCloseApp.SetToolTip(Me.btnClose, "Ensure that you have saved all your data before closing the application")
		'
		'lblHeader
		'
		Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHeader.Location = New System.Drawing.Point(192, 8)
		Me.lblHeader.Name = "lblHeader"
		Me.lblHeader.Size = New System.Drawing.Size(352, 16)
		Me.lblHeader.TabIndex = 2
		Me.lblHeader.Text = "Welcome to Basic Budget"
		Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblHeader.Visible = False
		'
		'IconMenu
		'
		Me.IconMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuOpen, Me.MenuExit})
		'
		'MenuOpen
		'
		Me.MenuOpen.Index = 0
		Me.MenuOpen.Text = "Open"
		'
		'MenuExit
		'
		Me.MenuExit.Index = 1
		Me.MenuExit.Text = "Exit"
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(72, 8)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(616, 48)
		Me.PictureBox1.TabIndex = 38
		Me.PictureBox1.TabStop = False
		'
		'Form1
		'
		Me.AutoScale = False
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(754, 543)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.lblHeader)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.TabControl1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Basic Budget"
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage9.ResumeLayout(False)
		Me.TabPage4.ResumeLayout(False)
		Me.TabPage7.ResumeLayout(False)
		Me.TabPage5.ResumeLayout(False)
		Me.TabPage6.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage8.ResumeLayout(False)
		Me.TabPage10.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		Me.TabPage11.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
