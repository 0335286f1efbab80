Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		'
		'Label26
		'
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.Location = New System.Drawing.Point(400, 15)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(64, 16)
		Me.Label26.TabIndex = 40
		Me.Label26.Text = "Sub totals"
		'
		'Label27
		'
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.Location = New System.Drawing.Point(264, 15)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(96, 16)
		Me.Label27.TabIndex = 39
		Me.Label27.Text = "Payment periods"
		'
		'Label28
		'
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.Location = New System.Drawing.Point(152, 15)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(48, 16)
		Me.Label28.TabIndex = 38
		Me.Label28.Text = "Values"
		'
		'txtDocValue
		'
		Me.txtDocValue.Location = New System.Drawing.Point(136, 47)
		Me.txtDocValue.Name = "txtDocValue"
		Me.txtDocValue.Size = New System.Drawing.Size(72, 20)
		Me.txtDocValue.TabIndex = 89
		Me.txtDocValue.Text = "0"
		'
		'Label29
		'
		Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.Location = New System.Drawing.Point(16, 47)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(112, 16)
		Me.Label29.TabIndex = 36
		Me.Label29.Text = "Doctor"
		'
		'TabPage6
		'
		Me.TabPage6.Controls.Add(Me.btnResetHomeForm)
		Me.TabPage6.Controls.Add(Me.lblSeperator)
		Me.TabPage6.Controls.Add(Me.lblLastCaptureDate)
		Me.TabPage6.Controls.Add(Me.btnSaveHomeData)
		Me.TabPage6.Controls.Add(Me.cmbGardenPP)
		Me.TabPage6.Controls.Add(Me.lblGardenSub)
		Me.TabPage6.Controls.Add(Me.txtGardenValue)
		Me.TabPage6.Controls.Add(Me.lblGarden)
		Me.TabPage6.Controls.Add(Me.cmbInsurancePP)
		Me.TabPage6.Controls.Add(Me.lblInsuranceSub)
		Me.TabPage6.Controls.Add(Me.txtInsuranceValue)
		Me.TabPage6.Controls.Add(Me.lblInsurance)
		Me.TabPage6.Controls.Add(Me.cmbFurnitureOrAppliancesPP)
		Me.TabPage6.Controls.Add(Me.lblFurnitureOrAppliancesSub)
		Me.TabPage6.Controls.Add(Me.txtFurnitureOrAppliancesValue)
		Me.TabPage6.Controls.Add(Me.lblFurnitureOrAppliances)
		Me.TabPage6.Controls.Add(Me.cmbRenovationsPP)
		Me.TabPage6.Controls.Add(Me.lblRenovationsSub)
		Me.TabPage6.Controls.Add(Me.txtRenovationsValue)
		Me.TabPage6.Controls.Add(Me.lblRenovations)
		Me.TabPage6.Controls.Add(Me.cmbBodyCorpPP)
		Me.TabPage6.Controls.Add(Me.lblBodyCorpSub)
		Me.TabPage6.Controls.Add(Me.txtBodyCorpValue)
		Me.TabPage6.Controls.Add(Me.lblBodyCorp)
		Me.TabPage6.Controls.Add(Me.cmbMobilePhonePartnerPP)
		Me.TabPage6.Controls.Add(Me.lblMobilePhonePartnerSub)
		Me.TabPage6.Controls.Add(Me.txtMobilePhonePartnerValue)
		Me.TabPage6.Controls.Add(Me.lblMobilePhonePartner)
		Me.TabPage6.Controls.Add(Me.cmbMobilePhonePP)
		Me.TabPage6.Controls.Add(Me.lblMobilePhoneSub)
		Me.TabPage6.Controls.Add(Me.txtMobilePhoneValue)
		Me.TabPage6.Controls.Add(Me.lblMobilePhone)
		Me.TabPage6.Controls.Add(Me.cmbHomePhonePP)
		Me.TabPage6.Controls.Add(Me.lblHomePhoneSub)
		Me.TabPage6.Controls.Add(Me.txtHomePhoneValue)
		Me.TabPage6.Controls.Add(Me.lblHomePhone)
		Me.TabPage6.Controls.Add(Me.cmbGasPP)
		Me.TabPage6.Controls.Add(Me.lblGasSub)
		Me.TabPage6.Controls.Add(Me.txtGasValue)
		Me.TabPage6.Controls.Add(Me.lblGas)
		Me.TabPage6.Controls.Add(Me.cmbElectricityPP)
		Me.TabPage6.Controls.Add(Me.lblElectricitySub)
		Me.TabPage6.Controls.Add(Me.txtElectricityValue)
		Me.TabPage6.Controls.Add(Me.lblElectricity)
		Me.TabPage6.Controls.Add(Me.cmbRefusePP)
		Me.TabPage6.Controls.Add(Me.lblRefuseSub)
		Me.TabPage6.Controls.Add(Me.txtRefuseValue)
		Me.TabPage6.Controls.Add(Me.lblRefuse)
		Me.TabPage6.Controls.Add(Me.cmbSewagePP)
		Me.TabPage6.Controls.Add(Me.lblSewageSub)
		Me.TabPage6.Controls.Add(Me.txtSewageValue)
		Me.TabPage6.Controls.Add(Me.lblSewage)
		Me.TabPage6.Controls.Add(Me.cmbWaterPP)
		Me.TabPage6.Controls.Add(Me.lblWaterSub)
		Me.TabPage6.Controls.Add(Me.txtWaterValue)
		Me.TabPage6.Controls.Add(Me.lblWater)
		Me.TabPage6.Controls.Add(Me.cmbCouncilRatesPP)
		Me.TabPage6.Controls.Add(Me.lblCouncilRatesSub)
		Me.TabPage6.Controls.Add(Me.txtCouncilRatesValue)
		Me.TabPage6.Controls.Add(Me.lblCouncilRates)
		Me.TabPage6.Controls.Add(Me.cmbHomeMortgageOrRentPP)
		Me.TabPage6.Controls.Add(Me.lblHomeMortgageOrRentSub)
		Me.TabPage6.Controls.Add(Me.lblHmSubTotalHeader)
		Me.TabPage6.Controls.Add(Me.lblHmPPHeader)
		Me.TabPage6.Controls.Add(Me.lblHmValueHeader)
		Me.TabPage6.Controls.Add(Me.txtHomeMortgageOrRentValue)
		Me.TabPage6.Controls.Add(Me.lblHomeMortgageOrRent)
		Me.TabPage6.Cursor = System.Windows.Forms.Cursors.Default
		Me.TabPage6.Location = New System.Drawing.Point(4, 22)
		Me.TabPage6.Name = "TabPage6"
		Me.TabPage6.Size = New System.Drawing.Size(728, 390)
		Me.TabPage6.TabIndex = 5
		Me.TabPage6.Text = "Home"
		'
		'btnResetHomeForm
		'
		Me.btnResetHomeForm.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnResetHomeForm.Location = New System.Drawing.Point(568, 352)
		Me.btnResetHomeForm.Name = "btnResetHomeForm"
		Me.btnResetHomeForm.Size = New System.Drawing.Size(144, 24)
		Me.btnResetHomeForm.TabIndex = 138
		Me.btnResetHomeForm.Text = "Reset Form"
		Me.ttReset.SetToolTip(Me.btnResetHomeForm, "Revert all form data to last saved data")
		'
		'lblSeperator
		'
		Me.lblSeperator.Location = New System.Drawing.Point(544, 8)
		Me.lblSeperator.Name = "lblSeperator"
		Me.lblSeperator.Size = New System.Drawing.Size(8, 368)
		Me.lblSeperator.TabIndex = 174
		Me.lblSeperator.Text = "-----------------------------"
		'
		'lblLastCaptureDate
		'
		Me.lblLastCaptureDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLastCaptureDate.Location = New System.Drawing.Point(568, 264)
		Me.lblLastCaptureDate.Name = "lblLastCaptureDate"
		Me.lblLastCaptureDate.Size = New System.Drawing.Size(144, 32)
		Me.lblLastCaptureDate.TabIndex = 173
		Me.lblLastCaptureDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btnSaveHomeData
		'
		Me.btnSaveHomeData.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnSaveHomeData.Location = New System.Drawing.Point(568, 312)
		Me.btnSaveHomeData.Name = "btnSaveHomeData"
		Me.btnSaveHomeData.Size = New System.Drawing.Size(144, 24)
		Me.btnSaveHomeData.TabIndex = 137
		Me.btnSaveHomeData.Text = "Save Home Data"
		Me.ttSaveData.SetToolTip(Me.btnSaveHomeData, "Save current form data")
		'
		'cmbGardenPP
		'
		Me.cmbGardenPP.Location = New System.Drawing.Point(296, 360)
		Me.cmbGardenPP.Name = "cmbGardenPP"
		Me.cmbGardenPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbGardenPP.TabIndex = 136
		'
		'lblGardenSub
		'
		Me.lblGardenSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGardenSub.Location = New System.Drawing.Point(432, 368)
		Me.lblGardenSub.Name = "lblGardenSub"
		Me.lblGardenSub.Size = New System.Drawing.Size(104, 16)
		Me.lblGardenSub.TabIndex = 170
		'
		'txtGardenValue
		'
		Me.txtGardenValue.Location = New System.Drawing.Point(192, 360)
		Me.txtGardenValue.Name = "txtGardenValue"
		Me.txtGardenValue.Size = New System.Drawing.Size(72, 20)
		Me.txtGardenValue.TabIndex = 135
		Me.txtGardenValue.Text = "0"
		'
		'lblGarden
		'
		Me.lblGarden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGarden.Location = New System.Drawing.Point(24, 360)
		Me.lblGarden.Name = "lblGarden"
		Me.lblGarden.Size = New System.Drawing.Size(128, 16)
		Me.lblGarden.TabIndex = 168
		Me.lblGarden.Text = "Garden"
		'
		'cmbInsurancePP
		'
		Me.cmbInsurancePP.Location = New System.Drawing.Point(296, 336)
		Me.cmbInsurancePP.Name = "cmbInsurancePP"
		Me.cmbInsurancePP.Size = New System.Drawing.Size(112, 21)
		Me.cmbInsurancePP.TabIndex = 134
		'
		'lblInsuranceSub
		'
		Me.lblInsuranceSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInsuranceSub.Location = New System.Drawing.Point(432, 344)
		Me.lblInsuranceSub.Name = "lblInsuranceSub"
		Me.lblInsuranceSub.Size = New System.Drawing.Size(104, 16)
		Me.lblInsuranceSub.TabIndex = 166
		'
		'txtInsuranceValue
		'
		Me.txtInsuranceValue.Location = New System.Drawing.Point(192, 336)
		Me.txtInsuranceValue.Name = "txtInsuranceValue"
		Me.txtInsuranceValue.Size = New System.Drawing.Size(72, 20)
		Me.txtInsuranceValue.TabIndex = 133
		Me.txtInsuranceValue.Text = "0"
		'
		'lblInsurance
		'
		Me.lblInsurance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInsurance.Location = New System.Drawing.Point(24, 336)
		Me.lblInsurance.Name = "lblInsurance"
		Me.lblInsurance.Size = New System.Drawing.Size(128, 16)
		Me.lblInsurance.TabIndex = 164
		Me.lblInsurance.Text = "Insurance"
		'
		'cmbFurnitureOrAppliancesPP
		'
		Me.cmbFurnitureOrAppliancesPP.Location = New System.Drawing.Point(296, 312)
		Me.cmbFurnitureOrAppliancesPP.Name = "cmbFurnitureOrAppliancesPP"
		Me.cmbFurnitureOrAppliancesPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbFurnitureOrAppliancesPP.TabIndex = 132
		'
		'lblFurnitureOrAppliancesSub
		'
		Me.lblFurnitureOrAppliancesSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFurnitureOrAppliancesSub.Location = New System.Drawing.Point(432, 320)
		Me.lblFurnitureOrAppliancesSub.Name = "lblFurnitureOrAppliancesSub"
		Me.lblFurnitureOrAppliancesSub.Size = New System.Drawing.Size(104, 16)
		Me.lblFurnitureOrAppliancesSub.TabIndex = 162
		'
		'txtFurnitureOrAppliancesValue
		'
		Me.txtFurnitureOrAppliancesValue.Location = New System.Drawing.Point(192, 312)
		Me.txtFurnitureOrAppliancesValue.Name = "txtFurnitureOrAppliancesValue"
		Me.txtFurnitureOrAppliancesValue.Size = New System.Drawing.Size(72, 20)
		Me.txtFurnitureOrAppliancesValue.TabIndex = 131
		Me.txtFurnitureOrAppliancesValue.Text = "0"
		'
		'lblFurnitureOrAppliances
		'
		Me.lblFurnitureOrAppliances.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFurnitureOrAppliances.Location = New System.Drawing.Point(24, 312)
		Me.lblFurnitureOrAppliances.Name = "lblFurnitureOrAppliances"
		Me.lblFurnitureOrAppliances.Size = New System.Drawing.Size(160, 16)
		Me.lblFurnitureOrAppliances.TabIndex = 160
		Me.lblFurnitureOrAppliances.Text = "Furniture Or Appliances"
		'
		'cmbRenovationsPP
		'
		Me.cmbRenovationsPP.Location = New System.Drawing.Point(296, 288)
		Me.cmbRenovationsPP.Name = "cmbRenovationsPP"
		Me.cmbRenovationsPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbRenovationsPP.TabIndex = 130
		'
		'lblRenovationsSub
		'
		Me.lblRenovationsSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRenovationsSub.Location = New System.Drawing.Point(432, 296)
		Me.lblRenovationsSub.Name = "lblRenovationsSub"
		Me.lblRenovationsSub.Size = New System.Drawing.Size(104, 16)
		Me.lblRenovationsSub.TabIndex = 158
		'
		'txtRenovationsValue
		'
		Me.txtRenovationsValue.Location = New System.Drawing.Point(192, 288)
		Me.txtRenovationsValue.Name = "txtRenovationsValue"
		Me.txtRenovationsValue.Size = New System.Drawing.Size(72, 20)
		Me.txtRenovationsValue.TabIndex = 129
		Me.txtRenovationsValue.Text = "0"
		'
		'lblRenovations
		'
		Me.lblRenovations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRenovations.Location = New System.Drawing.Point(24, 288)
		Me.lblRenovations.Name = "lblRenovations"
		Me.lblRenovations.Size = New System.Drawing.Size(112, 16)
		Me.lblRenovations.TabIndex = 156
		Me.lblRenovations.Text = "Renovations"
		'
		'cmbBodyCorpPP
		'
		Me.cmbBodyCorpPP.Location = New System.Drawing.Point(296, 264)
		Me.cmbBodyCorpPP.Name = "cmbBodyCorpPP"
		Me.cmbBodyCorpPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbBodyCorpPP.TabIndex = 128
		'
		'lblBodyCorpSub
		'
		Me.lblBodyCorpSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBodyCorpSub.Location = New System.Drawing.Point(432, 272)
		Me.lblBodyCorpSub.Name = "lblBodyCorpSub"
		Me.lblBodyCorpSub.Size = New System.Drawing.Size(104, 16)
		Me.lblBodyCorpSub.TabIndex = 154
		'
		'txtBodyCorpValue
		'
		Me.txtBodyCorpValue.Location = New System.Drawing.Point(192, 264)
		Me.txtBodyCorpValue.Name = "txtBodyCorpValue"
		Me.txtBodyCorpValue.Size = New System.Drawing.Size(72, 20)
		Me.txtBodyCorpValue.TabIndex = 127
		Me.txtBodyCorpValue.Text = "0"
		'
		'lblBodyCorp
		'
		Me.lblBodyCorp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBodyCorp.Location = New System.Drawing.Point(24, 264)
		Me.lblBodyCorp.Name = "lblBodyCorp"
		Me.lblBodyCorp.Size = New System.Drawing.Size(152, 16)
		Me.lblBodyCorp.TabIndex = 152
		Me.lblBodyCorp.Text = "Body Corp Or Maintenance"
		'
		'cmbMobilePhonePartnerPP
		'
		Me.cmbMobilePhonePartnerPP.Location = New System.Drawing.Point(296, 240)
		Me.cmbMobilePhonePartnerPP.Name = "cmbMobilePhonePartnerPP"
		Me.cmbMobilePhonePartnerPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbMobilePhonePartnerPP.TabIndex = 126
		'
		'lblMobilePhonePartnerSub
		'
		Me.lblMobilePhonePartnerSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMobilePhonePartnerSub.Location = New System.Drawing.Point(432, 248)
		Me.lblMobilePhonePartnerSub.Name = "lblMobilePhonePartnerSub"
		Me.lblMobilePhonePartnerSub.Size = New System.Drawing.Size(104, 16)
		Me.lblMobilePhonePartnerSub.TabIndex = 150
		'
		'txtMobilePhonePartnerValue
		'
		Me.txtMobilePhonePartnerValue.Location = New System.Drawing.Point(192, 240)
		Me.txtMobilePhonePartnerValue.Name = "txtMobilePhonePartnerValue"
		Me.txtMobilePhonePartnerValue.Size = New System.Drawing.Size(72, 20)
		Me.txtMobilePhonePartnerValue.TabIndex = 125
		Me.txtMobilePhonePartnerValue.Text = "0"
		'
		'lblMobilePhonePartner
		'
		Me.lblMobilePhonePartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMobilePhonePartner.Location = New System.Drawing.Point(24, 240)
		Me.lblMobilePhonePartner.Name = "lblMobilePhonePartner"
		Me.lblMobilePhonePartner.Size = New System.Drawing.Size(128, 16)
		Me.lblMobilePhonePartner.TabIndex = 148
		Me.lblMobilePhonePartner.Text = "Mobile Phone Partner"
		'
		'cmbMobilePhonePP
		'
		Me.cmbMobilePhonePP.Location = New System.Drawing.Point(296, 216)
		Me.cmbMobilePhonePP.Name = "cmbMobilePhonePP"
		Me.cmbMobilePhonePP.Size = New System.Drawing.Size(112, 21)
		Me.cmbMobilePhonePP.TabIndex = 124
		'
		'lblMobilePhoneSub
		'
		Me.lblMobilePhoneSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMobilePhoneSub.Location = New System.Drawing.Point(432, 224)
		Me.lblMobilePhoneSub.Name = "lblMobilePhoneSub"
		Me.lblMobilePhoneSub.Size = New System.Drawing.Size(104, 16)
		Me.lblMobilePhoneSub.TabIndex = 146
		'
		'txtMobilePhoneValue
		'
		Me.txtMobilePhoneValue.Location = New System.Drawing.Point(192, 216)
		Me.txtMobilePhoneValue.Name = "txtMobilePhoneValue"
		Me.txtMobilePhoneValue.Size = New System.Drawing.Size(72, 20)
		Me.txtMobilePhoneValue.TabIndex = 123
		Me.txtMobilePhoneValue.Text = "0"
		'
		'lblMobilePhone
		'
		Me.lblMobilePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMobilePhone.Location = New System.Drawing.Point(24, 216)
		Me.lblMobilePhone.Name = "lblMobilePhone"
		Me.lblMobilePhone.Size = New System.Drawing.Size(112, 16)
		Me.lblMobilePhone.TabIndex = 144
		Me.lblMobilePhone.Text = "Mobile Phone"
		'
		'cmbHomePhonePP
		'
		Me.cmbHomePhonePP.Location = New System.Drawing.Point(296, 192)
		Me.cmbHomePhonePP.Name = "cmbHomePhonePP"
		Me.cmbHomePhonePP.Size = New System.Drawing.Size(112, 21)
		Me.cmbHomePhonePP.TabIndex = 122
		'
		'lblHomePhoneSub
		'
		Me.lblHomePhoneSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomePhoneSub.Location = New System.Drawing.Point(432, 200)
		Me.lblHomePhoneSub.Name = "lblHomePhoneSub"
		Me.lblHomePhoneSub.Size = New System.Drawing.Size(104, 16)
		Me.lblHomePhoneSub.TabIndex = 142
		'
		'txtHomePhoneValue
		'
		Me.txtHomePhoneValue.Location = New System.Drawing.Point(192, 192)
		Me.txtHomePhoneValue.Name = "txtHomePhoneValue"
		Me.txtHomePhoneValue.Size = New System.Drawing.Size(72, 20)
		Me.txtHomePhoneValue.TabIndex = 121
		Me.txtHomePhoneValue.Text = "0"
		'
		'lblHomePhone
		'
		Me.lblHomePhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomePhone.Location = New System.Drawing.Point(24, 192)
		Me.lblHomePhone.Name = "lblHomePhone"
		Me.lblHomePhone.Size = New System.Drawing.Size(112, 16)
		Me.lblHomePhone.TabIndex = 140
		Me.lblHomePhone.Text = "Home Phone"
		'
		'cmbGasPP
		'
		Me.cmbGasPP.Location = New System.Drawing.Point(296, 168)
		Me.cmbGasPP.Name = "cmbGasPP"
		Me.cmbGasPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbGasPP.TabIndex = 120
		'
		'lblGasSub
		'
		Me.lblGasSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGasSub.Location = New System.Drawing.Point(432, 176)
		Me.lblGasSub.Name = "lblGasSub"
		Me.lblGasSub.Size = New System.Drawing.Size(104, 16)
		Me.lblGasSub.TabIndex = 138
		'
		'txtGasValue
		'
		Me.txtGasValue.Location = New System.Drawing.Point(192, 168)
		Me.txtGasValue.Name = "txtGasValue"
		Me.txtGasValue.Size = New System.Drawing.Size(72, 20)
		Me.txtGasValue.TabIndex = 119
		Me.txtGasValue.Text = "0"
		'
		'lblGas
		'
		Me.lblGas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGas.Location = New System.Drawing.Point(24, 168)
		Me.lblGas.Name = "lblGas"
		Me.lblGas.Size = New System.Drawing.Size(112, 16)
		Me.lblGas.TabIndex = 136
		Me.lblGas.Text = "Gas"
		'
		'cmbElectricityPP
		'
		Me.cmbElectricityPP.Location = New System.Drawing.Point(296, 144)
		Me.cmbElectricityPP.Name = "cmbElectricityPP"
		Me.cmbElectricityPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbElectricityPP.TabIndex = 118
		'
		'lblElectricitySub
		'
		Me.lblElectricitySub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblElectricitySub.Location = New System.Drawing.Point(432, 152)
		Me.lblElectricitySub.Name = "lblElectricitySub"
		Me.lblElectricitySub.Size = New System.Drawing.Size(104, 16)
		Me.lblElectricitySub.TabIndex = 134
		'
		'txtElectricityValue
		'
		Me.txtElectricityValue.Location = New System.Drawing.Point(192, 144)
		Me.txtElectricityValue.Name = "txtElectricityValue"
		Me.txtElectricityValue.Size = New System.Drawing.Size(72, 20)
		Me.txtElectricityValue.TabIndex = 117
		Me.txtElectricityValue.Text = "0"
		'
		'lblElectricity
		'
		Me.lblElectricity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblElectricity.Location = New System.Drawing.Point(24, 144)
		Me.lblElectricity.Name = "lblElectricity"
		Me.lblElectricity.Size = New System.Drawing.Size(112, 16)
		Me.lblElectricity.TabIndex = 132
		Me.lblElectricity.Text = "Electricity"
		'
		'cmbRefusePP
		'
		Me.cmbRefusePP.Location = New System.Drawing.Point(296, 120)
		Me.cmbRefusePP.Name = "cmbRefusePP"
		Me.cmbRefusePP.Size = New System.Drawing.Size(112, 21)
		Me.cmbRefusePP.TabIndex = 116
		'
		'lblRefuseSub
		'
		Me.lblRefuseSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRefuseSub.Location = New System.Drawing.Point(432, 128)
		Me.lblRefuseSub.Name = "lblRefuseSub"
		Me.lblRefuseSub.Size = New System.Drawing.Size(104, 16)
		Me.lblRefuseSub.TabIndex = 130
		'
		'txtRefuseValue
		'
		Me.txtRefuseValue.Location = New System.Drawing.Point(192, 120)
		Me.txtRefuseValue.Name = "txtRefuseValue"
		Me.txtRefuseValue.Size = New System.Drawing.Size(72, 20)
		Me.txtRefuseValue.TabIndex = 115
		Me.txtRefuseValue.Text = "0"
		'
		'lblRefuse
		'
		Me.lblRefuse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRefuse.Location = New System.Drawing.Point(24, 120)
		Me.lblRefuse.Name = "lblRefuse"
		Me.lblRefuse.Size = New System.Drawing.Size(96, 16)
		Me.lblRefuse.TabIndex = 128
		Me.lblRefuse.Text = "Refuse"
		'
		'cmbSewagePP
		'
		Me.cmbSewagePP.Location = New System.Drawing.Point(296, 96)
		Me.cmbSewagePP.Name = "cmbSewagePP"
		Me.cmbSewagePP.Size = New System.Drawing.Size(112, 21)
		Me.cmbSewagePP.TabIndex = 114
		'
		'lblSewageSub
		'
		Me.lblSewageSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSewageSub.Location = New System.Drawing.Point(432, 104)
		Me.lblSewageSub.Name = "lblSewageSub"
		Me.lblSewageSub.Size = New System.Drawing.Size(104, 16)
		Me.lblSewageSub.TabIndex = 126
		'
		'txtSewageValue
		'
		Me.txtSewageValue.Location = New System.Drawing.Point(192, 96)
		Me.txtSewageValue.Name = "txtSewageValue"
		Me.txtSewageValue.Size = New System.Drawing.Size(72, 20)
		Me.txtSewageValue.TabIndex = 113
		Me.txtSewageValue.Text = "0"
		'
		'lblSewage
		'
		Me.lblSewage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSewage.Location = New System.Drawing.Point(24, 96)
		Me.lblSewage.Name = "lblSewage"
		Me.lblSewage.Size = New System.Drawing.Size(112, 16)
		Me.lblSewage.TabIndex = 124
		Me.lblSewage.Text = "Sewage"
		'
		'cmbWaterPP
		'
		Me.cmbWaterPP.Location = New System.Drawing.Point(296, 72)
		Me.cmbWaterPP.Name = "cmbWaterPP"
		Me.cmbWaterPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbWaterPP.TabIndex = 112
		'
		'lblWaterSub
		'
		Me.lblWaterSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWaterSub.Location = New System.Drawing.Point(432, 80)
		Me.lblWaterSub.Name = "lblWaterSub"
		Me.lblWaterSub.Size = New System.Drawing.Size(104, 16)
		Me.lblWaterSub.TabIndex = 122
		'
		'txtWaterValue
		'
		Me.txtWaterValue.Location = New System.Drawing.Point(192, 72)
		Me.txtWaterValue.Name = "txtWaterValue"
		Me.txtWaterValue.Size = New System.Drawing.Size(72, 20)
		Me.txtWaterValue.TabIndex = 111
		Me.txtWaterValue.Text = "0"
		'
		'lblWater
		'
		Me.lblWater.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWater.Location = New System.Drawing.Point(24, 72)
		Me.lblWater.Name = "lblWater"
		Me.lblWater.Size = New System.Drawing.Size(128, 16)
		Me.lblWater.TabIndex = 120
		Me.lblWater.Text = "Water"
		'
		'cmbCouncilRatesPP
		'
		Me.cmbCouncilRatesPP.Location = New System.Drawing.Point(296, 48)
		Me.cmbCouncilRatesPP.Name = "cmbCouncilRatesPP"
		Me.cmbCouncilRatesPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbCouncilRatesPP.TabIndex = 110
		'
		'lblCouncilRatesSub
		'
		Me.lblCouncilRatesSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCouncilRatesSub.Location = New System.Drawing.Point(432, 56)
		Me.lblCouncilRatesSub.Name = "lblCouncilRatesSub"
		Me.lblCouncilRatesSub.Size = New System.Drawing.Size(104, 16)
		Me.lblCouncilRatesSub.TabIndex = 118
		'
		'txtCouncilRatesValue
		'
		Me.txtCouncilRatesValue.Location = New System.Drawing.Point(192, 48)
		Me.txtCouncilRatesValue.Name = "txtCouncilRatesValue"
		Me.txtCouncilRatesValue.Size = New System.Drawing.Size(72, 20)
		Me.txtCouncilRatesValue.TabIndex = 109
		Me.txtCouncilRatesValue.Text = "0"
		'
		'lblCouncilRates
		'
		Me.lblCouncilRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCouncilRates.Location = New System.Drawing.Point(24, 48)
		Me.lblCouncilRates.Name = "lblCouncilRates"
		Me.lblCouncilRates.Size = New System.Drawing.Size(112, 16)
		Me.lblCouncilRates.TabIndex = 116
		Me.lblCouncilRates.Text = "Council Rates"
		'
		'cmbHomeMortgageOrRentPP
		'
		Me.cmbHomeMortgageOrRentPP.Location = New System.Drawing.Point(296, 24)
		Me.cmbHomeMortgageOrRentPP.Name = "cmbHomeMortgageOrRentPP"
		Me.cmbHomeMortgageOrRentPP.Size = New System.Drawing.Size(112, 21)
		Me.cmbHomeMortgageOrRentPP.TabIndex = 108
		'
		'lblHomeMortgageOrRentSub
		'
		Me.lblHomeMortgageOrRentSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomeMortgageOrRentSub.Location = New System.Drawing.Point(432, 32)
		Me.lblHomeMortgageOrRentSub.Name = "lblHomeMortgageOrRentSub"
		Me.lblHomeMortgageOrRentSub.Size = New System.Drawing.Size(104, 16)
		Me.lblHomeMortgageOrRentSub.TabIndex = 114
		'
		'lblHmSubTotalHeader
		'
		Me.lblHmSubTotalHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHmSubTotalHeader.Location = New System.Drawing.Point(440, 8)
		Me.lblHmSubTotalHeader.Name = "lblHmSubTotalHeader"
		Me.lblHmSubTotalHeader.Size = New System.Drawing.Size(64, 16)
		Me.lblHmSubTotalHeader.TabIndex = 113
		Me.lblHmSubTotalHeader.Text = "Sub totals"
		'
		'lblHmPPHeader
		'
		Me.lblHmPPHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHmPPHeader.Location = New System.Drawing.Point(304, 8)
		Me.lblHmPPHeader.Name = "lblHmPPHeader"
		Me.lblHmPPHeader.Size = New System.Drawing.Size(96, 16)
		Me.lblHmPPHeader.TabIndex = 112
		Me.lblHmPPHeader.Text = "Payment periods"
		'
		'lblHmValueHeader
		'
		Me.lblHmValueHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHmValueHeader.Location = New System.Drawing.Point(208, 8)
		Me.lblHmValueHeader.Name = "lblHmValueHeader"
		Me.lblHmValueHeader.Size = New System.Drawing.Size(48, 16)
		Me.lblHmValueHeader.TabIndex = 111
		Me.lblHmValueHeader.Text = "Values"
		'
		'txtHomeMortgageOrRentValue
		'
		Me.txtHomeMortgageOrRentValue.Location = New System.Drawing.Point(192, 24)
		Me.txtHomeMortgageOrRentValue.Name = "txtHomeMortgageOrRentValue"
		Me.txtHomeMortgageOrRentValue.Size = New System.Drawing.Size(72, 20)
		Me.txtHomeMortgageOrRentValue.TabIndex = 107
		Me.txtHomeMortgageOrRentValue.Text = "0"
		'
		'lblHomeMortgageOrRent
		'
		Me.lblHomeMortgageOrRent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomeMortgageOrRent.Location = New System.Drawing.Point(24, 24)
		Me.lblHomeMortgageOrRent.Name = "lblHomeMortgageOrRent"
		Me.lblHomeMortgageOrRent.Size = New System.Drawing.Size(160, 16)
		Me.lblHomeMortgageOrRent.TabIndex = 109
		Me.lblHomeMortgageOrRent.Text = "Home Mortgage Or Rent"
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.btnResetOtherForm)
		Me.TabPage2.Controls.Add(Me.lblOtherCaptureDate)
		Me.TabPage2.Controls.Add(Me.lblOtherCustTwoSub)
		Me.TabPage2.Controls.Add(Me.cmbOtherCustTwoPP)
		Me.TabPage2.Controls.Add(Me.txtOtherCustTwoValue)
		Me.TabPage2.Controls.Add(Me.txtOtherCustNameTwo)
		Me.TabPage2.Controls.Add(Me.lblOtherCustOneSub)
		Me.TabPage2.Controls.Add(Me.cmbOtherCustOnePP)
		Me.TabPage2.Controls.Add(Me.txtOtherCustOneValue)
		Me.TabPage2.Controls.Add(Me.txtOtherCustNameOne)
		Me.TabPage2.Controls.Add(Me.Label11)
		Me.TabPage2.Controls.Add(Me.lblDonationsSub)
		Me.TabPage2.Controls.Add(Me.txtDonationsValue)
		Me.TabPage2.Controls.Add(Me.lblDonationsHeader)
		Me.TabPage2.Controls.Add(Me.cmbDonationsPP)
		Me.TabPage2.Controls.Add(Me.lblGiftsSub)
		Me.TabPage2.Controls.Add(Me.txtGiftsValue)
		Me.TabPage2.Controls.Add(Me.lblGiftsHeader)
		Me.TabPage2.Controls.Add(Me.cmbGiftsPP)
		Me.TabPage2.Controls.Add(Me.lblBooksSub)
		Me.TabPage2.Controls.Add(Me.txtBooksValue)
		Me.TabPage2.Controls.Add(Me.lblBooksHeader)
		Me.TabPage2.Controls.Add(Me.cmbBooksPP)
		Me.TabPage2.Controls.Add(Me.lblSubscriptionsSub)
		Me.TabPage2.Controls.Add(Me.txtSubscriptionsValue)
		Me.TabPage2.Controls.Add(Me.lblSubscriptionsHeader)
		Me.TabPage2.Controls.Add(Me.cmbPetCarePP)
		Me.TabPage2.Controls.Add(Me.cmbSubscriptionsPP)
		Me.TabPage2.Controls.Add(Me.btnSaveOtherData)
		Me.TabPage2.Controls.Add(Me.lblPetCareSub)
		Me.TabPage2.Controls.Add(Me.lblOtherSubHeader)
		Me.TabPage2.Controls.Add(Me.lblOtherPPHeader)
		Me.TabPage2.Controls.Add(Me.lblotherValueHeader)
		Me.TabPage2.Controls.Add(Me.txtPetCareValue)
		Me.TabPage2.Controls.Add(Me.lblPetCareHeader)
		Me.TabPage2.Cursor = System.Windows.Forms.Cursors.Default
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Size = New System.Drawing.Size(728, 390)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Other"
		'
		'btnResetOtherForm
		'
		Me.btnResetOtherForm.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnResetOtherForm.Location = New System.Drawing.Point(568, 336)
		Me.btnResetOtherForm.Name = "btnResetOtherForm"
		Me.btnResetOtherForm.Size = New System.Drawing.Size(136, 24)
		Me.btnResetOtherForm.TabIndex = 155
		Me.btnResetOtherForm.Text = "Reset Form"
		Me.ttReset.SetToolTip(Me.btnResetOtherForm, "Revert all form data to last saved data")
		'
		'lblOtherCaptureDate
		'
		Me.lblOtherCaptureDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOtherCaptureDate.Location = New System.Drawing.Point(192, 343)
		Me.lblOtherCaptureDate.Name = "lblOtherCaptureDate"
		Me.lblOtherCaptureDate.Size = New System.Drawing.Size(352, 24)
		Me.lblOtherCaptureDate.TabIndex = 103
		'
		'lblOtherCustTwoSub
		'
		Me.lblOtherCustTwoSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOtherCustTwoSub.Location = New System.Drawing.Point(408, 287)
		Me.lblOtherCustTwoSub.Name = "lblOtherCustTwoSub"
	End Sub
#End Region 
End Class
