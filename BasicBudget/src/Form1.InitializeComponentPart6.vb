Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'lblPublicTransport
        '
        Me.lblPublicTransport.Size = New System.Drawing.Size(112, 16)
        Me.lblPublicTransport.TabIndex = 74
        Me.lblPublicTransport.Text = "Public Transport"
        '
        'cboRepaymentsPP
        '
        Me.cboRepaymentsPP.Location = New System.Drawing.Point(256, 192)
        Me.cboRepaymentsPP.Name = "cboRepaymentsPP"
        Me.cboRepaymentsPP.Size = New System.Drawing.Size(112, 21)
        Me.cboRepaymentsPP.TabIndex = 191
        '
        'lblRepaymentsSubTotal
        '
        Me.lblRepaymentsSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepaymentsSubTotal.Location = New System.Drawing.Point(408, 200)
        Me.lblRepaymentsSubTotal.Name = "lblRepaymentsSubTotal"
        Me.lblRepaymentsSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblRepaymentsSubTotal.TabIndex = 72
        '
        'txtRepaymentsValue
        '
        Me.txtRepaymentsValue.Location = New System.Drawing.Point(136, 192)
        Me.txtRepaymentsValue.Name = "txtRepaymentsValue"
        Me.txtRepaymentsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtRepaymentsValue.TabIndex = 190
        Me.txtRepaymentsValue.Text = "0"
        '
        'lblRepayments
        '
        Me.lblRepayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepayments.Location = New System.Drawing.Point(16, 192)
        Me.lblRepayments.Name = "lblRepayments"
        Me.lblRepayments.Size = New System.Drawing.Size(112, 16)
        Me.lblRepayments.TabIndex = 70
        Me.lblRepayments.Text = "Repayments"
        '
        'lblTransportCatOneSubTotal
        '
        Me.lblTransportCatOneSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransportCatOneSubTotal.Location = New System.Drawing.Point(408, 288)
        Me.lblTransportCatOneSubTotal.Name = "lblTransportCatOneSubTotal"
        Me.lblTransportCatOneSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblTransportCatOneSubTotal.TabIndex = 69
        '
        'cboTransportCatOnePP
        '
        Me.cboTransportCatOnePP.Location = New System.Drawing.Point(256, 288)
        Me.cboTransportCatOnePP.Name = "cboTransportCatOnePP"
        Me.cboTransportCatOnePP.Size = New System.Drawing.Size(112, 21)
        Me.cboTransportCatOnePP.TabIndex = 196
        '
        'txtTransportCatOneValue
        '
        Me.txtTransportCatOneValue.Location = New System.Drawing.Point(136, 288)
        Me.txtTransportCatOneValue.Name = "txtTransportCatOneValue"
        Me.txtTransportCatOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtTransportCatOneValue.TabIndex = 195
        Me.txtTransportCatOneValue.Text = "0"
        '
        'txtTransportCatOneName
        '
        Me.txtTransportCatOneName.Location = New System.Drawing.Point(16, 288)
        Me.txtTransportCatOneName.MaxLength = 50
        Me.txtTransportCatOneName.Name = "txtTransportCatOneName"
        Me.txtTransportCatOneName.Size = New System.Drawing.Size(104, 20)
        Me.txtTransportCatOneName.TabIndex = 194
        Me.txtTransportCatOneName.Text = ""
        '
        'cboPetrolOilPP
        '
        Me.cboPetrolOilPP.Location = New System.Drawing.Point(256, 160)
        Me.cboPetrolOilPP.Name = "cboPetrolOilPP"
        Me.cboPetrolOilPP.Size = New System.Drawing.Size(112, 21)
        Me.cboPetrolOilPP.TabIndex = 189
        '
        'lblPetrolOilSubTotal
        '
        Me.lblPetrolOilSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPetrolOilSubTotal.Location = New System.Drawing.Point(408, 168)
        Me.lblPetrolOilSubTotal.Name = "lblPetrolOilSubTotal"
        Me.lblPetrolOilSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblPetrolOilSubTotal.TabIndex = 64
        '
        'txtPetrolOilValue
        '
        Me.txtPetrolOilValue.Location = New System.Drawing.Point(136, 160)
        Me.txtPetrolOilValue.Name = "txtPetrolOilValue"
        Me.txtPetrolOilValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPetrolOilValue.TabIndex = 188
        Me.txtPetrolOilValue.Text = "0"
        '
        'lblPetrolOil
        '
        Me.lblPetrolOil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPetrolOil.Location = New System.Drawing.Point(16, 160)
        Me.lblPetrolOil.Name = "lblPetrolOil"
        Me.lblPetrolOil.Size = New System.Drawing.Size(112, 16)
        Me.lblPetrolOil.TabIndex = 62
        Me.lblPetrolOil.Text = "Petrol / Oil"
        '
        'cboMaintenancePP
        '
        Me.cboMaintenancePP.Location = New System.Drawing.Point(256, 128)
        Me.cboMaintenancePP.Name = "cboMaintenancePP"
        Me.cboMaintenancePP.Size = New System.Drawing.Size(112, 21)
        Me.cboMaintenancePP.TabIndex = 187
        '
        'lblMaintenanceSubTotal
        '
        Me.lblMaintenanceSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaintenanceSubTotal.Location = New System.Drawing.Point(408, 136)
        Me.lblMaintenanceSubTotal.Name = "lblMaintenanceSubTotal"
        Me.lblMaintenanceSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblMaintenanceSubTotal.TabIndex = 60
        '
        'txtMaintenanceValue
        '
        Me.txtMaintenanceValue.Location = New System.Drawing.Point(136, 128)
        Me.txtMaintenanceValue.Name = "txtMaintenanceValue"
        Me.txtMaintenanceValue.Size = New System.Drawing.Size(72, 20)
        Me.txtMaintenanceValue.TabIndex = 186
        Me.txtMaintenanceValue.Text = "0"
        '
        'lblMaintenance
        '
        Me.lblMaintenance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaintenance.Location = New System.Drawing.Point(16, 128)
        Me.lblMaintenance.Name = "lblMaintenance"
        Me.lblMaintenance.Size = New System.Drawing.Size(112, 16)
        Me.lblMaintenance.TabIndex = 58
        Me.lblMaintenance.Text = "Maintenance"
        '
        'cboAssociationsPP
        '
        Me.cboAssociationsPP.Location = New System.Drawing.Point(256, 96)
        Me.cboAssociationsPP.Name = "cboAssociationsPP"
        Me.cboAssociationsPP.Size = New System.Drawing.Size(112, 21)
        Me.cboAssociationsPP.TabIndex = 185
        '
        'lblAssociationsSubTotal
        '
        Me.lblAssociationsSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssociationsSubTotal.Location = New System.Drawing.Point(408, 104)
        Me.lblAssociationsSubTotal.Name = "lblAssociationsSubTotal"
        Me.lblAssociationsSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblAssociationsSubTotal.TabIndex = 56
        '
        'txtAssociationsValue
        '
        Me.txtAssociationsValue.Location = New System.Drawing.Point(136, 96)
        Me.txtAssociationsValue.Name = "txtAssociationsValue"
        Me.txtAssociationsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtAssociationsValue.TabIndex = 184
        Me.txtAssociationsValue.Text = "0"
        '
        'lblAssociations
        '
        Me.lblAssociations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssociations.Location = New System.Drawing.Point(16, 96)
        Me.lblAssociations.Name = "lblAssociations"
        Me.lblAssociations.Size = New System.Drawing.Size(112, 16)
        Me.lblAssociations.TabIndex = 54
        Me.lblAssociations.Text = "Associations"
        '
        'cboInsurancesPP
        '
        Me.cboInsurancesPP.Location = New System.Drawing.Point(256, 64)
        Me.cboInsurancesPP.Name = "cboInsurancesPP"
        Me.cboInsurancesPP.Size = New System.Drawing.Size(112, 21)
        Me.cboInsurancesPP.TabIndex = 183
        '
        'lblInsurancesSubTotal
        '
        Me.lblInsurancesSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInsurancesSubTotal.Location = New System.Drawing.Point(408, 72)
        Me.lblInsurancesSubTotal.Name = "lblInsurancesSubTotal"
        Me.lblInsurancesSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblInsurancesSubTotal.TabIndex = 52
        '
        'txtInsurancesValue
        '
        Me.txtInsurancesValue.Location = New System.Drawing.Point(136, 64)
        Me.txtInsurancesValue.Name = "txtInsurancesValue"
        Me.txtInsurancesValue.Size = New System.Drawing.Size(72, 20)
        Me.txtInsurancesValue.TabIndex = 182
        Me.txtInsurancesValue.Text = "0"
        '
        'lblInsurances
        '
        Me.lblInsurances.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInsurances.Location = New System.Drawing.Point(16, 64)
        Me.lblInsurances.Name = "lblInsurances"
        Me.lblInsurances.Size = New System.Drawing.Size(112, 16)
        Me.lblInsurances.TabIndex = 50
        Me.lblInsurances.Text = "Insurances"
        '
        'lblTransportLastSavedDate
        '
        Me.lblTransportLastSavedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransportLastSavedDate.Location = New System.Drawing.Point(176, 344)
        Me.lblTransportLastSavedDate.Name = "lblTransportLastSavedDate"
        Me.lblTransportLastSavedDate.Size = New System.Drawing.Size(376, 24)
        Me.lblTransportLastSavedDate.TabIndex = 49
        '
        'lblTransportCatTwoSubTotal
        '
        Me.lblTransportCatTwoSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransportCatTwoSubTotal.Location = New System.Drawing.Point(408, 312)
        Me.lblTransportCatTwoSubTotal.Name = "lblTransportCatTwoSubTotal"
        Me.lblTransportCatTwoSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblTransportCatTwoSubTotal.TabIndex = 48
        Me.lblTransportCatTwoSubTotal.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboTransportCatTwoPP
        '
        Me.cboTransportCatTwoPP.Location = New System.Drawing.Point(256, 312)
        Me.cboTransportCatTwoPP.Name = "cboTransportCatTwoPP"
        Me.cboTransportCatTwoPP.Size = New System.Drawing.Size(112, 21)
        Me.cboTransportCatTwoPP.TabIndex = 199
        '
        'txtTransportCatTwoValue
        '
        Me.txtTransportCatTwoValue.Location = New System.Drawing.Point(136, 312)
        Me.txtTransportCatTwoValue.Name = "txtTransportCatTwoValue"
        Me.txtTransportCatTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtTransportCatTwoValue.TabIndex = 198
        Me.txtTransportCatTwoValue.Text = "0"
        '
        'txtTransportCatTwoName
        '
        Me.txtTransportCatTwoName.Location = New System.Drawing.Point(16, 312)
        Me.txtTransportCatTwoName.MaxLength = 50
        Me.txtTransportCatTwoName.Name = "txtTransportCatTwoName"
        Me.txtTransportCatTwoName.Size = New System.Drawing.Size(104, 20)
        Me.txtTransportCatTwoName.TabIndex = 197
        Me.txtTransportCatTwoName.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 264)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(680, 16)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboRegistrationPP
        '
        Me.cboRegistrationPP.Location = New System.Drawing.Point(256, 32)
        Me.cboRegistrationPP.Name = "cboRegistrationPP"
        Me.cboRegistrationPP.Size = New System.Drawing.Size(112, 21)
        Me.cboRegistrationPP.TabIndex = 181
        '
        'btnSaveTransportData
        '
        Me.btnSaveTransportData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveTransportData.Location = New System.Drawing.Point(16, 344)
        Me.btnSaveTransportData.Name = "btnSaveTransportData"
        Me.btnSaveTransportData.Size = New System.Drawing.Size(136, 24)
        Me.btnSaveTransportData.TabIndex = 200
        Me.btnSaveTransportData.Text = "Save Transport Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveTransportData, "Save current form data")
        '
        'lblRegistrationSubTotal
        '
        Me.lblRegistrationSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationSubTotal.Location = New System.Drawing.Point(408, 40)
        Me.lblRegistrationSubTotal.Name = "lblRegistrationSubTotal"
        Me.lblRegistrationSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblRegistrationSubTotal.TabIndex = 41
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(404, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Sub totals"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(268, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Payment periods"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(156, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Values"
        '
        'txtRegistrationValue
        '
        Me.txtRegistrationValue.Location = New System.Drawing.Point(136, 32)
        Me.txtRegistrationValue.Name = "txtRegistrationValue"
        Me.txtRegistrationValue.Size = New System.Drawing.Size(72, 20)
        Me.txtRegistrationValue.TabIndex = 180
        Me.txtRegistrationValue.Text = "0"
        '
        'lblRegistration
        '
        Me.lblRegistration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistration.Location = New System.Drawing.Point(16, 32)
        Me.lblRegistration.Name = "lblRegistration"
        Me.lblRegistration.Size = New System.Drawing.Size(112, 16)
        Me.lblRegistration.TabIndex = 36
        Me.lblRegistration.Text = "Registration"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnReset)
        Me.TabPage3.Controls.Add(Me.lblLastAnnualIncomeTotal)
        Me.TabPage3.Controls.Add(Me.lblLastCombinedOverTimeSub)
        Me.TabPage3.Controls.Add(Me.lblLastCombinedPartTimeSub)
        Me.TabPage3.Controls.Add(Me.lblLastCombinedFullTimeSub)
        Me.TabPage3.Controls.Add(Me.lblHeaderLastCapturedTotals)
        Me.TabPage3.Controls.Add(Me.lblAnnualIncome)
        Me.TabPage3.Controls.Add(Me.lblAnnualIncomeTotal)
        Me.TabPage3.Controls.Add(Me.btnCombine)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.lblCombinedOverTimeSub)
        Me.TabPage3.Controls.Add(Me.lblCombinedPartTimeSub)
        Me.TabPage3.Controls.Add(Me.lblCombinedFullTimeSub)
        Me.TabPage3.Controls.Add(Me.lblCombinedTotals)
        Me.TabPage3.Controls.Add(Me.lblTabIncomeHeader)
        Me.TabPage3.Controls.Add(Me.lblOvertimePartSub)
        Me.TabPage3.Controls.Add(Me.lblParttimePartSub)
        Me.TabPage3.Controls.Add(Me.lblFulltimePartSub)
        Me.TabPage3.Controls.Add(Me.lblOvertimeSelfSub)
        Me.TabPage3.Controls.Add(Me.lblParttimeSelfSub)
        Me.TabPage3.Controls.Add(Me.lblFulltimeSelfSub)
        Me.TabPage3.Controls.Add(Me.lblHeaderFrequencyPart)
        Me.TabPage3.Controls.Add(Me.lblHeaderpartner)
        Me.TabPage3.Controls.Add(Me.lblIncomeCaptureDate)
        Me.TabPage3.Controls.Add(Me.btnSaveIncomeData)
        Me.TabPage3.Controls.Add(Me.txtPartInOvertimeValue)
        Me.TabPage3.Controls.Add(Me.lblHeaderOvertimePart)
        Me.TabPage3.Controls.Add(Me.cmbFreqPartOver)
        Me.TabPage3.Controls.Add(Me.txtPartInParttimeValue)
        Me.TabPage3.Controls.Add(Me.lbllblHeaderPartTimePart)
        Me.TabPage3.Controls.Add(Me.cmbFreqPartFull)
        Me.TabPage3.Controls.Add(Me.cmbFreqPartPart)
        Me.TabPage3.Controls.Add(Me.txtPartInFullValue)
        Me.TabPage3.Controls.Add(Me.lblHeaderFullTimepart)
        Me.TabPage3.Controls.Add(Me.txtSelfInOvertimeValue)
        Me.TabPage3.Controls.Add(Me.lblHeadrOvertimeSelf)
        Me.TabPage3.Controls.Add(Me.cmbFreqSelfOver)
        Me.TabPage3.Controls.Add(Me.txtSelfInParttimeValue)
        Me.TabPage3.Controls.Add(Me.lblHeaderPartTimeSelf)
        Me.TabPage3.Controls.Add(Me.cmbFreqSelfFull)
        Me.TabPage3.Controls.Add(Me.cmbFreqSelfPart)
        Me.TabPage3.Controls.Add(Me.lblHeaderFrequency)
        Me.TabPage3.Controls.Add(Me.lblHeaderSelf)
        Me.TabPage3.Controls.Add(Me.txtSelfInFullValue)
        Me.TabPage3.Controls.Add(Me.lblHeaderFullTimeSelf)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(728, 390)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Income"
        '
        'btnReset
        '
        Me.btnReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReset.Location = New System.Drawing.Point(568, 336)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(136, 24)
        Me.btnReset.TabIndex = 216
        Me.btnReset.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnReset, "Revert all form data to last saved data")
        '
        'lblLastAnnualIncomeTotal
        '
        Me.lblLastAnnualIncomeTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastAnnualIncomeTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLastAnnualIncomeTotal.Location = New System.Drawing.Point(616, 192)
        Me.lblLastAnnualIncomeTotal.Name = "lblLastAnnualIncomeTotal"
        Me.lblLastAnnualIncomeTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblLastAnnualIncomeTotal.TabIndex = 147
        '
        'lblLastCombinedOverTimeSub
        '
        Me.lblLastCombinedOverTimeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastCombinedOverTimeSub.Location = New System.Drawing.Point(616, 160)
        Me.lblLastCombinedOverTimeSub.Name = "lblLastCombinedOverTimeSub"
        Me.lblLastCombinedOverTimeSub.Size = New System.Drawing.Size(80, 16)
        Me.lblLastCombinedOverTimeSub.TabIndex = 146
        '
        'lblLastCombinedPartTimeSub
        '
        Me.lblLastCombinedPartTimeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastCombinedPartTimeSub.Location = New System.Drawing.Point(616, 128)
        Me.lblLastCombinedPartTimeSub.Name = "lblLastCombinedPartTimeSub"
        Me.lblLastCombinedPartTimeSub.Size = New System.Drawing.Size(80, 16)
        Me.lblLastCombinedPartTimeSub.TabIndex = 145
        '
        'lblLastCombinedFullTimeSub
        '
        Me.lblLastCombinedFullTimeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastCombinedFullTimeSub.Location = New System.Drawing.Point(616, 96)
        Me.lblLastCombinedFullTimeSub.Name = "lblLastCombinedFullTimeSub"
        Me.lblLastCombinedFullTimeSub.Size = New System.Drawing.Size(80, 16)
        Me.lblLastCombinedFullTimeSub.TabIndex = 144
        '
        'lblHeaderLastCapturedTotals
        '
        Me.lblHeaderLastCapturedTotals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderLastCapturedTotals.Location = New System.Drawing.Point(584, 64)
        Me.lblHeaderLastCapturedTotals.Name = "lblHeaderLastCapturedTotals"
        Me.lblHeaderLastCapturedTotals.Size = New System.Drawing.Size(112, 16)
        Me.lblHeaderLastCapturedTotals.TabIndex = 143
        Me.lblHeaderLastCapturedTotals.Text = "Last captured totals"
        Me.lblHeaderLastCapturedTotals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnnualIncome
        '
        Me.lblAnnualIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnnualIncome.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAnnualIncome.Location = New System.Drawing.Point(416, 192)
        Me.lblAnnualIncome.Name = "lblAnnualIncome"
        Me.lblAnnualIncome.Size = New System.Drawing.Size(88, 16)
        Me.lblAnnualIncome.TabIndex = 142
        Me.lblAnnualIncome.Text = "Annual income"
        '
        'lblAnnualIncomeTotal
        '
        Me.lblAnnualIncomeTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnnualIncomeTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAnnualIncomeTotal.Location = New System.Drawing.Point(512, 192)
        Me.lblAnnualIncomeTotal.Name = "lblAnnualIncomeTotal"
        Me.lblAnnualIncomeTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblAnnualIncomeTotal.TabIndex = 141
        '
        'btnCombine
        '
        Me.btnCombine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCombine.Location = New System.Drawing.Point(488, 232)
        Me.btnCombine.Name = "btnCombine"
        Me.btnCombine.Size = New System.Drawing.Size(136, 24)
        Me.btnCombine.TabIndex = 214
        Me.btnCombine.Text = "Calculate Incomes"
        Me.ttReset.SetToolTip(Me.btnCombine, "Recalculate combined incomes")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(448, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "Overtime"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(448, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 138
        Me.Label2.Text = "Part time"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(448, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "Full time"
        '
        'lblCombinedOverTimeSub
        '
        Me.lblCombinedOverTimeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedOverTimeSub.Location = New System.Drawing.Point(512, 160)
        Me.lblCombinedOverTimeSub.Name = "lblCombinedOverTimeSub"
        Me.lblCombinedOverTimeSub.Size = New System.Drawing.Size(80, 16)
        Me.lblCombinedOverTimeSub.TabIndex = 136
        '
        'lblCombinedPartTimeSub
        '
        Me.lblCombinedPartTimeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedPartTimeSub.Location = New System.Drawing.Point(512, 128)
        Me.lblCombinedPartTimeSub.Name = "lblCombinedPartTimeSub"
        Me.lblCombinedPartTimeSub.Size = New System.Drawing.Size(80, 16)
        Me.lblCombinedPartTimeSub.TabIndex = 135
        '
        'lblCombinedFullTimeSub
        '
        Me.lblCombinedFullTimeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedFullTimeSub.Location = New System.Drawing.Point(512, 96)
        Me.lblCombinedFullTimeSub.Name = "lblCombinedFullTimeSub"
        Me.lblCombinedFullTimeSub.Size = New System.Drawing.Size(80, 16)
        Me.lblCombinedFullTimeSub.TabIndex = 134
        '
        'lblCombinedTotals
        '
        Me.lblCombinedTotals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedTotals.Location = New System.Drawing.Point(456, 64)
        Me.lblCombinedTotals.Name = "lblCombinedTotals"
        Me.lblCombinedTotals.Size = New System.Drawing.Size(96, 16)
        Me.lblCombinedTotals.TabIndex = 133
        Me.lblCombinedTotals.Text = "Combined totals"
        Me.lblCombinedTotals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTabIncomeHeader
        '
        Me.lblTabIncomeHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabIncomeHeader.Location = New System.Drawing.Point(136, 16)
        Me.lblTabIncomeHeader.Name = "lblTabIncomeHeader"
        Me.lblTabIncomeHeader.Size = New System.Drawing.Size(440, 16)
        Me.lblTabIncomeHeader.TabIndex = 132
        Me.lblTabIncomeHeader.Text = "NET SALARY / WAGES AFTER TAX "
        Me.lblTabIncomeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOvertimePartSub
        '
        Me.lblOvertimePartSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOvertimePartSub.Location = New System.Drawing.Point(296, 288)
        Me.lblOvertimePartSub.Name = "lblOvertimePartSub"
        Me.lblOvertimePartSub.Size = New System.Drawing.Size(96, 16)
        Me.lblOvertimePartSub.TabIndex = 131
        '
        'lblParttimePartSub
        '
        Me.lblParttimePartSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParttimePartSub.Location = New System.Drawing.Point(296, 256)
        Me.lblParttimePartSub.Name = "lblParttimePartSub"
        Me.lblParttimePartSub.Size = New System.Drawing.Size(96, 16)
        Me.lblParttimePartSub.TabIndex = 130
        '
        'lblFulltimePartSub
        '
        Me.lblFulltimePartSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFulltimePartSub.Location = New System.Drawing.Point(296, 232)
        Me.lblFulltimePartSub.Name = "lblFulltimePartSub"
        Me.lblFulltimePartSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFulltimePartSub.TabIndex = 129
        '
        'lblOvertimeSelfSub
        '
        Me.lblOvertimeSelfSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOvertimeSelfSub.Location = New System.Drawing.Point(296, 160)
        Me.lblOvertimeSelfSub.Name = "lblOvertimeSelfSub"
        Me.lblOvertimeSelfSub.Size = New System.Drawing.Size(96, 16)
        Me.lblOvertimeSelfSub.TabIndex = 128
        '
        'lblParttimeSelfSub
        '
        Me.lblParttimeSelfSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParttimeSelfSub.Location = New System.Drawing.Point(296, 128)
        Me.lblParttimeSelfSub.Name = "lblParttimeSelfSub"
        Me.lblParttimeSelfSub.Size = New System.Drawing.Size(96, 16)
        Me.lblParttimeSelfSub.TabIndex = 127
        '
        'lblFulltimeSelfSub
        '
        Me.lblFulltimeSelfSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFulltimeSelfSub.Location = New System.Drawing.Point(296, 104)
        Me.lblFulltimeSelfSub.Name = "lblFulltimeSelfSub"
        Me.lblFulltimeSelfSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFulltimeSelfSub.TabIndex = 126
        '
        'lblHeaderFrequencyPart
        '
        Me.lblHeaderFrequencyPart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderFrequencyPart.Location = New System.Drawing.Point(176, 200)
        Me.lblHeaderFrequencyPart.Name = "lblHeaderFrequencyPart"
        Me.lblHeaderFrequencyPart.Size = New System.Drawing.Size(96, 16)
        Me.lblHeaderFrequencyPart.TabIndex = 125
        Me.lblHeaderFrequencyPart.Text = "Frequency"
        Me.lblHeaderFrequencyPart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeaderpartner
        '
        Me.lblHeaderpartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderpartner.Location = New System.Drawing.Point(96, 200)
        Me.lblHeaderpartner.Name = "lblHeaderpartner"
        Me.lblHeaderpartner.Size = New System.Drawing.Size(48, 16)
        Me.lblHeaderpartner.TabIndex = 124
        Me.lblHeaderpartner.Text = "Partner"
        '
        'lblIncomeCaptureDate
        '
        Me.lblIncomeCaptureDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeCaptureDate.Location = New System.Drawing.Point(176, 344)
        Me.lblIncomeCaptureDate.Name = "lblIncomeCaptureDate"
        Me.lblIncomeCaptureDate.Size = New System.Drawing.Size(368, 24)
        Me.lblIncomeCaptureDate.TabIndex = 123
        '
        'btnSaveIncomeData
        '
        Me.btnSaveIncomeData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveIncomeData.Location = New System.Drawing.Point(16, 336)
        Me.btnSaveIncomeData.Name = "btnSaveIncomeData"
        Me.btnSaveIncomeData.Size = New System.Drawing.Size(136, 24)
        Me.btnSaveIncomeData.TabIndex = 215
        Me.btnSaveIncomeData.Text = "Save Income Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveIncomeData, "Save current form data")
        '
        'txtPartInOvertimeValue
        '
        Me.txtPartInOvertimeValue.Location = New System.Drawing.Point(80, 288)
        Me.txtPartInOvertimeValue.Name = "txtPartInOvertimeValue"
        Me.txtPartInOvertimeValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPartInOvertimeValue.TabIndex = 212
        Me.txtPartInOvertimeValue.Text = "0"
        '
        'lblHeaderOvertimePart
        '
        Me.lblHeaderOvertimePart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderOvertimePart.Location = New System.Drawing.Point(16, 288)
        Me.lblHeaderOvertimePart.Name = "lblHeaderOvertimePart"
        Me.lblHeaderOvertimePart.Size = New System.Drawing.Size(56, 16)
        Me.lblHeaderOvertimePart.TabIndex = 117
        Me.lblHeaderOvertimePart.Text = "Overtime"
        '
        'cmbFreqPartOver
        '
        Me.cmbFreqPartOver.Location = New System.Drawing.Point(168, 288)
        Me.cmbFreqPartOver.Name = "cmbFreqPartOver"
        Me.cmbFreqPartOver.Size = New System.Drawing.Size(112, 21)
        Me.cmbFreqPartOver.TabIndex = 213
        '
        'txtPartInParttimeValue
        '
        Me.txtPartInParttimeValue.Location = New System.Drawing.Point(80, 256)
        Me.txtPartInParttimeValue.Name = "txtPartInParttimeValue"
        Me.txtPartInParttimeValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPartInParttimeValue.TabIndex = 210
        Me.txtPartInParttimeValue.Text = "0"
        '
        'lbllblHeaderPartTimePart
        '
        Me.lbllblHeaderPartTimePart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllblHeaderPartTimePart.Location = New System.Drawing.Point(16, 256)
        Me.lbllblHeaderPartTimePart.Name = "lbllblHeaderPartTimePart"
        Me.lbllblHeaderPartTimePart.Size = New System.Drawing.Size(56, 16)
        Me.lbllblHeaderPartTimePart.TabIndex = 114
        Me.lbllblHeaderPartTimePart.Text = "Part time"
        '
        'cmbFreqPartFull
        '
        Me.cmbFreqPartFull.Location = New System.Drawing.Point(168, 224)
        Me.cmbFreqPartFull.Name = "cmbFreqPartFull"
        Me.cmbFreqPartFull.Size = New System.Drawing.Size(112, 21)
        Me.cmbFreqPartFull.TabIndex = 209
        '
        'cmbFreqPartPart
        '
        Me.cmbFreqPartPart.Location = New System.Drawing.Point(168, 256)
        Me.cmbFreqPartPart.Name = "cmbFreqPartPart"
        Me.cmbFreqPartPart.Size = New System.Drawing.Size(112, 21)
        Me.cmbFreqPartPart.TabIndex = 211
        '
        'txtPartInFullValue
        '
        Me.txtPartInFullValue.Location = New System.Drawing.Point(80, 224)
        Me.txtPartInFullValue.Name = "txtPartInFullValue"
        Me.txtPartInFullValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPartInFullValue.TabIndex = 208
        Me.txtPartInFullValue.Text = "0"
        '
        'lblHeaderFullTimepart
        '
        Me.lblHeaderFullTimepart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderFullTimepart.Location = New System.Drawing.Point(16, 224)
        Me.lblHeaderFullTimepart.Name = "lblHeaderFullTimepart"
        Me.lblHeaderFullTimepart.Size = New System.Drawing.Size(56, 16)
        Me.lblHeaderFullTimepart.TabIndex = 110
        Me.lblHeaderFullTimepart.Text = "Full time"
        '
        'txtSelfInOvertimeValue
        '
        Me.txtSelfInOvertimeValue.Location = New System.Drawing.Point(80, 160)
        Me.txtSelfInOvertimeValue.Name = "txtSelfInOvertimeValue"
        Me.txtSelfInOvertimeValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfInOvertimeValue.TabIndex = 206
        Me.txtSelfInOvertimeValue.Text = "0"
        '
        'lblHeadrOvertimeSelf
        '
        Me.lblHeadrOvertimeSelf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadrOvertimeSelf.Location = New System.Drawing.Point(16, 160)
        Me.lblHeadrOvertimeSelf.Name = "lblHeadrOvertimeSelf"
        Me.lblHeadrOvertimeSelf.Size = New System.Drawing.Size(56, 16)
        Me.lblHeadrOvertimeSelf.TabIndex = 104
        Me.lblHeadrOvertimeSelf.Text = "Overtime"
        '
        'cmbFreqSelfOver
        '
        Me.cmbFreqSelfOver.Location = New System.Drawing.Point(168, 160)
        Me.cmbFreqSelfOver.Name = "cmbFreqSelfOver"
        Me.cmbFreqSelfOver.Size = New System.Drawing.Size(112, 21)
        Me.cmbFreqSelfOver.TabIndex = 207
        '
        'txtSelfInParttimeValue
        '
        Me.txtSelfInParttimeValue.Location = New System.Drawing.Point(80, 128)
        Me.txtSelfInParttimeValue.Name = "txtSelfInParttimeValue"
        Me.txtSelfInParttimeValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfInParttimeValue.TabIndex = 204
        Me.txtSelfInParttimeValue.Text = "0"
        '
        'lblHeaderPartTimeSelf
        '
        Me.lblHeaderPartTimeSelf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderPartTimeSelf.Location = New System.Drawing.Point(16, 128)
        Me.lblHeaderPartTimeSelf.Name = "lblHeaderPartTimeSelf"
    End Sub

End Class
