Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        '
        'lblHeaderST
        '
        Me.lblHeaderST.Location = New System.Drawing.Point(400, 15)
        Me.lblHeaderST.Name = "lblHeaderST"
        Me.lblHeaderST.Size = New System.Drawing.Size(64, 16)
        Me.lblHeaderST.TabIndex = 74
        Me.lblHeaderST.Text = "Sub totals"
        '
        'lblHeaderPP
        '
        Me.lblHeaderPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderPP.Location = New System.Drawing.Point(264, 15)
        Me.lblHeaderPP.Name = "lblHeaderPP"
        Me.lblHeaderPP.Size = New System.Drawing.Size(96, 16)
        Me.lblHeaderPP.TabIndex = 73
        Me.lblHeaderPP.Text = "Payment periods"
        '
        'lblHeaderValues
        '
        Me.lblHeaderValues.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderValues.Location = New System.Drawing.Point(152, 15)
        Me.lblHeaderValues.Name = "lblHeaderValues"
        Me.lblHeaderValues.Size = New System.Drawing.Size(48, 16)
        Me.lblHeaderValues.TabIndex = 72
        Me.lblHeaderValues.Text = "Values"
        '
        'txtSupermarketValue
        '
        Me.txtSupermarketValue.Location = New System.Drawing.Point(136, 47)
        Me.txtSupermarketValue.Name = "txtSupermarketValue"
        Me.txtSupermarketValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSupermarketValue.TabIndex = 70
        Me.txtSupermarketValue.Text = "0"
        '
        'lblSupermarket
        '
        Me.lblSupermarket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupermarket.Location = New System.Drawing.Point(16, 47)
        Me.lblSupermarket.Name = "lblSupermarket"
        Me.lblSupermarket.Size = New System.Drawing.Size(112, 16)
        Me.lblSupermarket.TabIndex = 70
        Me.lblSupermarket.Text = "Supermarket"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.btnResetFinForm)
        Me.TabPage7.Controls.Add(Me.lblFinanCustOneSub)
        Me.TabPage7.Controls.Add(Me.cboFinanCustOnePP)
        Me.TabPage7.Controls.Add(Me.txtFinanCustOneValue)
        Me.TabPage7.Controls.Add(Me.txtFinanCustOneName)
        Me.TabPage7.Controls.Add(Me.lblFinancialCaptureDte)
        Me.TabPage7.Controls.Add(Me.lblFinanCustTwoSub)
        Me.TabPage7.Controls.Add(Me.cboFinanCustTwoPP)
        Me.TabPage7.Controls.Add(Me.txtFinanCustTwoValue)
        Me.TabPage7.Controls.Add(Me.txtFinanCustTwoName)
        Me.TabPage7.Controls.Add(Me.Label30)
        Me.TabPage7.Controls.Add(Me.btnSaveFinancialData)
        Me.TabPage7.Controls.Add(Me.cboPartnerInsurancePP)
        Me.TabPage7.Controls.Add(Me.lblPartnerInsuranceSub)
        Me.TabPage7.Controls.Add(Me.txtPartnerInsuranceValue)
        Me.TabPage7.Controls.Add(Me.lblPartnerInsuranceHead)
        Me.TabPage7.Controls.Add(Me.cboPartnerTaxPP)
        Me.TabPage7.Controls.Add(Me.lblPartnerTaxSub)
        Me.TabPage7.Controls.Add(Me.txtPartnerTaxValue)
        Me.TabPage7.Controls.Add(Me.lblPartnertaxHead)
        Me.TabPage7.Controls.Add(Me.cboSelfInsurancePP)
        Me.TabPage7.Controls.Add(Me.lblSelfInsuranceSub)
        Me.TabPage7.Controls.Add(Me.txtSelfInsuranceValue)
        Me.TabPage7.Controls.Add(Me.Label10)
        Me.TabPage7.Controls.Add(Me.cboSelfTaxPP)
        Me.TabPage7.Controls.Add(Me.lblSelfTaxSub)
        Me.TabPage7.Controls.Add(Me.txtSelfTaxValue)
        Me.TabPage7.Controls.Add(Me.lblSelfTaxHeader)
        Me.TabPage7.Controls.Add(Me.cboBankFeesAndChargesPP)
        Me.TabPage7.Controls.Add(Me.lblBankFeesAndChargesSub)
        Me.TabPage7.Controls.Add(Me.txtBankFeesAndChargesValue)
        Me.TabPage7.Controls.Add(Me.lblBankFeesAndChargesHead)
        Me.TabPage7.Controls.Add(Me.cboCreditCardsPP)
        Me.TabPage7.Controls.Add(Me.lblCreditCardsSub)
        Me.TabPage7.Controls.Add(Me.txtCreditCardsValue)
        Me.TabPage7.Controls.Add(Me.lblCreditCardsHeader)
        Me.TabPage7.Controls.Add(Me.cboPersonalLoansPP)
        Me.TabPage7.Controls.Add(Me.lblPersonalLoansSub)
        Me.TabPage7.Controls.Add(Me.Label23)
        Me.TabPage7.Controls.Add(Me.Label24)
        Me.TabPage7.Controls.Add(Me.lblFinValueHead)
        Me.TabPage7.Controls.Add(Me.txtPersonalLoansValue)
        Me.TabPage7.Controls.Add(Me.lblPersonalLoans)
        Me.TabPage7.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(728, 390)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Financial"
        '
        'btnResetFinForm
        '
        Me.btnResetFinForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetFinForm.Location = New System.Drawing.Point(568, 352)
        Me.btnResetFinForm.Name = "btnResetFinForm"
        Me.btnResetFinForm.Size = New System.Drawing.Size(136, 24)
        Me.btnResetFinForm.TabIndex = 67
        Me.btnResetFinForm.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetFinForm, "Revert all form data to last saved data")
        '
        'lblFinanCustOneSub
        '
        Me.lblFinanCustOneSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinanCustOneSub.Location = New System.Drawing.Point(472, 296)
        Me.lblFinanCustOneSub.Name = "lblFinanCustOneSub"
        Me.lblFinanCustOneSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFinanCustOneSub.TabIndex = 156
        '
        'cboFinanCustOnePP
        '
        Me.cboFinanCustOnePP.Location = New System.Drawing.Point(320, 296)
        Me.cboFinanCustOnePP.Name = "cboFinanCustOnePP"
        Me.cboFinanCustOnePP.Size = New System.Drawing.Size(112, 21)
        Me.cboFinanCustOnePP.TabIndex = 62
        '
        'txtFinanCustOneValue
        '
        Me.txtFinanCustOneValue.Location = New System.Drawing.Point(200, 296)
        Me.txtFinanCustOneValue.Name = "txtFinanCustOneValue"
        Me.txtFinanCustOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtFinanCustOneValue.TabIndex = 61
        Me.txtFinanCustOneValue.Text = "0"
        '
        'txtFinanCustOneName
        '
        Me.txtFinanCustOneName.Location = New System.Drawing.Point(12, 296)
        Me.txtFinanCustOneName.MaxLength = 50
        Me.txtFinanCustOneName.Name = "txtFinanCustOneName"
        Me.txtFinanCustOneName.Size = New System.Drawing.Size(172, 20)
        Me.txtFinanCustOneName.TabIndex = 60
        Me.txtFinanCustOneName.Text = ""
        '
        'lblFinancialCaptureDte
        '
        Me.lblFinancialCaptureDte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinancialCaptureDte.Location = New System.Drawing.Point(180, 352)
        Me.lblFinancialCaptureDte.Name = "lblFinancialCaptureDte"
        Me.lblFinancialCaptureDte.Size = New System.Drawing.Size(372, 24)
        Me.lblFinancialCaptureDte.TabIndex = 152
        '
        'lblFinanCustTwoSub
        '
        Me.lblFinanCustTwoSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinanCustTwoSub.Location = New System.Drawing.Point(472, 320)
        Me.lblFinanCustTwoSub.Name = "lblFinanCustTwoSub"
        Me.lblFinanCustTwoSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFinanCustTwoSub.TabIndex = 151
        Me.lblFinanCustTwoSub.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboFinanCustTwoPP
        '
        Me.cboFinanCustTwoPP.Location = New System.Drawing.Point(320, 320)
        Me.cboFinanCustTwoPP.Name = "cboFinanCustTwoPP"
        Me.cboFinanCustTwoPP.Size = New System.Drawing.Size(112, 21)
        Me.cboFinanCustTwoPP.TabIndex = 65
        '
        'txtFinanCustTwoValue
        '
        Me.txtFinanCustTwoValue.Location = New System.Drawing.Point(200, 320)
        Me.txtFinanCustTwoValue.Name = "txtFinanCustTwoValue"
        Me.txtFinanCustTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtFinanCustTwoValue.TabIndex = 64
        Me.txtFinanCustTwoValue.Text = "0"
        '
        'txtFinanCustTwoName
        '
        Me.txtFinanCustTwoName.Location = New System.Drawing.Point(12, 320)
        Me.txtFinanCustTwoName.MaxLength = 50
        Me.txtFinanCustTwoName.Name = "txtFinanCustTwoName"
        Me.txtFinanCustTwoName.Size = New System.Drawing.Size(172, 20)
        Me.txtFinanCustTwoName.TabIndex = 63
        Me.txtFinanCustTwoName.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(20, 256)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(680, 16)
        Me.Label30.TabIndex = 147
        Me.Label30.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSaveFinancialData
        '
        Me.btnSaveFinancialData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveFinancialData.Location = New System.Drawing.Point(12, 352)
        Me.btnSaveFinancialData.Name = "btnSaveFinancialData"
        Me.btnSaveFinancialData.Size = New System.Drawing.Size(148, 24)
        Me.btnSaveFinancialData.TabIndex = 66
        Me.btnSaveFinancialData.Text = "Save Financial Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveFinancialData, "Save current form data")
        '
        'cboPartnerInsurancePP
        '
        Me.cboPartnerInsurancePP.Location = New System.Drawing.Point(320, 224)
        Me.cboPartnerInsurancePP.Name = "cboPartnerInsurancePP"
        Me.cboPartnerInsurancePP.Size = New System.Drawing.Size(112, 21)
        Me.cboPartnerInsurancePP.TabIndex = 59
        '
        'lblPartnerInsuranceSub
        '
        Me.lblPartnerInsuranceSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerInsuranceSub.Location = New System.Drawing.Point(472, 232)
        Me.lblPartnerInsuranceSub.Name = "lblPartnerInsuranceSub"
        Me.lblPartnerInsuranceSub.Size = New System.Drawing.Size(96, 16)
        Me.lblPartnerInsuranceSub.TabIndex = 107
        '
        'txtPartnerInsuranceValue
        '
        Me.txtPartnerInsuranceValue.Location = New System.Drawing.Point(200, 224)
        Me.txtPartnerInsuranceValue.Name = "txtPartnerInsuranceValue"
        Me.txtPartnerInsuranceValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPartnerInsuranceValue.TabIndex = 58
        Me.txtPartnerInsuranceValue.Text = "0"
        '
        'lblPartnerInsuranceHead
        '
        Me.lblPartnerInsuranceHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerInsuranceHead.Location = New System.Drawing.Point(32, 224)
        Me.lblPartnerInsuranceHead.Name = "lblPartnerInsuranceHead"
        Me.lblPartnerInsuranceHead.Size = New System.Drawing.Size(112, 16)
        Me.lblPartnerInsuranceHead.TabIndex = 105
        Me.lblPartnerInsuranceHead.Text = "Partner -- Insurance"
        '
        'cboPartnerTaxPP
        '
        Me.cboPartnerTaxPP.Location = New System.Drawing.Point(320, 192)
        Me.cboPartnerTaxPP.Name = "cboPartnerTaxPP"
        Me.cboPartnerTaxPP.Size = New System.Drawing.Size(112, 21)
        Me.cboPartnerTaxPP.TabIndex = 57
        '
        'lblPartnerTaxSub
        '
        Me.lblPartnerTaxSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerTaxSub.Location = New System.Drawing.Point(472, 200)
        Me.lblPartnerTaxSub.Name = "lblPartnerTaxSub"
        Me.lblPartnerTaxSub.Size = New System.Drawing.Size(96, 16)
        Me.lblPartnerTaxSub.TabIndex = 103
        '
        'txtPartnerTaxValue
        '
        Me.txtPartnerTaxValue.Location = New System.Drawing.Point(200, 192)
        Me.txtPartnerTaxValue.Name = "txtPartnerTaxValue"
        Me.txtPartnerTaxValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPartnerTaxValue.TabIndex = 56
        Me.txtPartnerTaxValue.Text = "0"
        '
        'lblPartnertaxHead
        '
        Me.lblPartnertaxHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnertaxHead.Location = New System.Drawing.Point(32, 192)
        Me.lblPartnertaxHead.Name = "lblPartnertaxHead"
        Me.lblPartnertaxHead.Size = New System.Drawing.Size(112, 16)
        Me.lblPartnertaxHead.TabIndex = 101
        Me.lblPartnertaxHead.Text = "Partner -- Tax"
        '
        'cboSelfInsurancePP
        '
        Me.cboSelfInsurancePP.Location = New System.Drawing.Point(320, 160)
        Me.cboSelfInsurancePP.Name = "cboSelfInsurancePP"
        Me.cboSelfInsurancePP.Size = New System.Drawing.Size(112, 21)
        Me.cboSelfInsurancePP.TabIndex = 55
        '
        'lblSelfInsuranceSub
        '
        Me.lblSelfInsuranceSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfInsuranceSub.Location = New System.Drawing.Point(472, 168)
        Me.lblSelfInsuranceSub.Name = "lblSelfInsuranceSub"
        Me.lblSelfInsuranceSub.Size = New System.Drawing.Size(96, 16)
        Me.lblSelfInsuranceSub.TabIndex = 99
        '
        'txtSelfInsuranceValue
        '
        Me.txtSelfInsuranceValue.Location = New System.Drawing.Point(200, 160)
        Me.txtSelfInsuranceValue.Name = "txtSelfInsuranceValue"
        Me.txtSelfInsuranceValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfInsuranceValue.TabIndex = 54
        Me.txtSelfInsuranceValue.Text = "0"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(32, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 97
        Me.Label10.Text = "Self -- Insurance"
        '
        'cboSelfTaxPP
        '
        Me.cboSelfTaxPP.Location = New System.Drawing.Point(320, 128)
        Me.cboSelfTaxPP.Name = "cboSelfTaxPP"
        Me.cboSelfTaxPP.Size = New System.Drawing.Size(112, 21)
        Me.cboSelfTaxPP.TabIndex = 53
        '
        'lblSelfTaxSub
        '
        Me.lblSelfTaxSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfTaxSub.Location = New System.Drawing.Point(472, 136)
        Me.lblSelfTaxSub.Name = "lblSelfTaxSub"
        Me.lblSelfTaxSub.Size = New System.Drawing.Size(96, 16)
        Me.lblSelfTaxSub.TabIndex = 95
        '
        'txtSelfTaxValue
        '
        Me.txtSelfTaxValue.Location = New System.Drawing.Point(200, 128)
        Me.txtSelfTaxValue.Name = "txtSelfTaxValue"
        Me.txtSelfTaxValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfTaxValue.TabIndex = 52
        Me.txtSelfTaxValue.Text = "0"
        '
        'lblSelfTaxHeader
        '
        Me.lblSelfTaxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfTaxHeader.Location = New System.Drawing.Point(32, 128)
        Me.lblSelfTaxHeader.Name = "lblSelfTaxHeader"
        Me.lblSelfTaxHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblSelfTaxHeader.TabIndex = 93
        Me.lblSelfTaxHeader.Text = "Self -- Tax"
        '
        'cboBankFeesAndChargesPP
        '
        Me.cboBankFeesAndChargesPP.Location = New System.Drawing.Point(320, 96)
        Me.cboBankFeesAndChargesPP.Name = "cboBankFeesAndChargesPP"
        Me.cboBankFeesAndChargesPP.Size = New System.Drawing.Size(112, 21)
        Me.cboBankFeesAndChargesPP.TabIndex = 51
        '
        'lblBankFeesAndChargesSub
        '
        Me.lblBankFeesAndChargesSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankFeesAndChargesSub.Location = New System.Drawing.Point(472, 104)
        Me.lblBankFeesAndChargesSub.Name = "lblBankFeesAndChargesSub"
        Me.lblBankFeesAndChargesSub.Size = New System.Drawing.Size(96, 16)
        Me.lblBankFeesAndChargesSub.TabIndex = 91
        '
        'txtBankFeesAndChargesValue
        '
        Me.txtBankFeesAndChargesValue.Location = New System.Drawing.Point(200, 96)
        Me.txtBankFeesAndChargesValue.Name = "txtBankFeesAndChargesValue"
        Me.txtBankFeesAndChargesValue.Size = New System.Drawing.Size(72, 20)
        Me.txtBankFeesAndChargesValue.TabIndex = 50
        Me.txtBankFeesAndChargesValue.Text = "0"
        '
        'lblBankFeesAndChargesHead
        '
        Me.lblBankFeesAndChargesHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankFeesAndChargesHead.Location = New System.Drawing.Point(32, 96)
        Me.lblBankFeesAndChargesHead.Name = "lblBankFeesAndChargesHead"
        Me.lblBankFeesAndChargesHead.Size = New System.Drawing.Size(128, 16)
        Me.lblBankFeesAndChargesHead.TabIndex = 89
        Me.lblBankFeesAndChargesHead.Text = "Bank Fees / Charges"
        '
        'cboCreditCardsPP
        '
        Me.cboCreditCardsPP.Location = New System.Drawing.Point(320, 64)
        Me.cboCreditCardsPP.Name = "cboCreditCardsPP"
        Me.cboCreditCardsPP.Size = New System.Drawing.Size(112, 21)
        Me.cboCreditCardsPP.TabIndex = 49
        '
        'lblCreditCardsSub
        '
        Me.lblCreditCardsSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditCardsSub.Location = New System.Drawing.Point(472, 72)
        Me.lblCreditCardsSub.Name = "lblCreditCardsSub"
        Me.lblCreditCardsSub.Size = New System.Drawing.Size(96, 16)
        Me.lblCreditCardsSub.TabIndex = 87
        '
        'txtCreditCardsValue
        '
        Me.txtCreditCardsValue.Location = New System.Drawing.Point(200, 64)
        Me.txtCreditCardsValue.Name = "txtCreditCardsValue"
        Me.txtCreditCardsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtCreditCardsValue.TabIndex = 48
        Me.txtCreditCardsValue.Text = "0"
        '
        'lblCreditCardsHeader
        '
        Me.lblCreditCardsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditCardsHeader.Location = New System.Drawing.Point(32, 64)
        Me.lblCreditCardsHeader.Name = "lblCreditCardsHeader"
        Me.lblCreditCardsHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblCreditCardsHeader.TabIndex = 85
        Me.lblCreditCardsHeader.Text = "Credit Cards"
        '
        'cboPersonalLoansPP
        '
        Me.cboPersonalLoansPP.Location = New System.Drawing.Point(320, 32)
        Me.cboPersonalLoansPP.Name = "cboPersonalLoansPP"
        Me.cboPersonalLoansPP.Size = New System.Drawing.Size(112, 21)
        Me.cboPersonalLoansPP.TabIndex = 47
        '
        'lblPersonalLoansSub
        '
        Me.lblPersonalLoansSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalLoansSub.Location = New System.Drawing.Point(472, 40)
        Me.lblPersonalLoansSub.Name = "lblPersonalLoansSub"
        Me.lblPersonalLoansSub.Size = New System.Drawing.Size(96, 16)
        Me.lblPersonalLoansSub.TabIndex = 83
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(464, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 16)
        Me.Label23.TabIndex = 82
        Me.Label23.Text = "Sub totals"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(328, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 16)
        Me.Label24.TabIndex = 81
        Me.Label24.Text = "Payment periods"
        '
        'lblFinValueHead
        '
        Me.lblFinValueHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinValueHead.Location = New System.Drawing.Point(216, 8)
        Me.lblFinValueHead.Name = "lblFinValueHead"
        Me.lblFinValueHead.Size = New System.Drawing.Size(48, 16)
        Me.lblFinValueHead.TabIndex = 80
        Me.lblFinValueHead.Text = "Values"
        '
        'txtPersonalLoansValue
        '
        Me.txtPersonalLoansValue.Location = New System.Drawing.Point(200, 32)
        Me.txtPersonalLoansValue.Name = "txtPersonalLoansValue"
        Me.txtPersonalLoansValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPersonalLoansValue.TabIndex = 46
        Me.txtPersonalLoansValue.Text = "0"
        '
        'lblPersonalLoans
        '
        Me.lblPersonalLoans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalLoans.Location = New System.Drawing.Point(32, 32)
        Me.lblPersonalLoans.Name = "lblPersonalLoans"
        Me.lblPersonalLoans.Size = New System.Drawing.Size(112, 16)
        Me.lblPersonalLoans.TabIndex = 78
        Me.lblPersonalLoans.Text = "Personal Loans"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btnResetHealthForm)
        Me.TabPage5.Controls.Add(Me.lblHealthCaptureDate)
        Me.TabPage5.Controls.Add(Me.lblHealthCustCatTwoSub)
        Me.TabPage5.Controls.Add(Me.cmbHealthCustCatTwoPP)
        Me.TabPage5.Controls.Add(Me.txtHealthCustCatTwoValue)
        Me.TabPage5.Controls.Add(Me.txtHealthCustCatTwoName)
        Me.TabPage5.Controls.Add(Me.lblHealthCustCatOneSub)
        Me.TabPage5.Controls.Add(Me.cmbHealthCustCatOnePP)
        Me.TabPage5.Controls.Add(Me.txtHealthCustCatOneValue)
        Me.TabPage5.Controls.Add(Me.txtHealthCustCatOneName)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.lblPharmacySub)
        Me.TabPage5.Controls.Add(Me.txtPharmacyValue)
        Me.TabPage5.Controls.Add(Me.lblPharmacy)
        Me.TabPage5.Controls.Add(Me.cmbPharmacyPP)
        Me.TabPage5.Controls.Add(Me.lblSpecialistSub)
        Me.TabPage5.Controls.Add(Me.txtSpecialistValue)
        Me.TabPage5.Controls.Add(Me.lblSpecialist)
        Me.TabPage5.Controls.Add(Me.cmbSpecialistPP)
        Me.TabPage5.Controls.Add(Me.lblOptometristSub)
        Me.TabPage5.Controls.Add(Me.txtOptometristValue)
        Me.TabPage5.Controls.Add(Me.lblOptometrist)
        Me.TabPage5.Controls.Add(Me.cmbOptometristPP)
        Me.TabPage5.Controls.Add(Me.lblDentistSub)
        Me.TabPage5.Controls.Add(Me.txtDentistValue)
        Me.TabPage5.Controls.Add(Me.lblDentist)
        Me.TabPage5.Controls.Add(Me.cmbDocPP)
        Me.TabPage5.Controls.Add(Me.cmbDentistPP)
        Me.TabPage5.Controls.Add(Me.btnSaveHealthData)
        Me.TabPage5.Controls.Add(Me.lblDocSub)
        Me.TabPage5.Controls.Add(Me.Label26)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.txtDocValue)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(728, 390)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Health"
        '
        'btnResetHealthForm
        '
        Me.btnResetHealthForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetHealthForm.Location = New System.Drawing.Point(568, 336)
        Me.btnResetHealthForm.Name = "btnResetHealthForm"
        Me.btnResetHealthForm.Size = New System.Drawing.Size(136, 24)
        Me.btnResetHealthForm.TabIndex = 106
        Me.btnResetHealthForm.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetHealthForm, "Revert all form data to last saved data")
        '
        'lblHealthCaptureDate
        '
        Me.lblHealthCaptureDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthCaptureDate.Location = New System.Drawing.Point(184, 343)
        Me.lblHealthCaptureDate.Name = "lblHealthCaptureDate"
        Me.lblHealthCaptureDate.Size = New System.Drawing.Size(352, 24)
        Me.lblHealthCaptureDate.TabIndex = 69
        '
        'lblHealthCustCatTwoSub
        '
        Me.lblHealthCustCatTwoSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthCustCatTwoSub.Location = New System.Drawing.Point(408, 287)
        Me.lblHealthCustCatTwoSub.Name = "lblHealthCustCatTwoSub"
        Me.lblHealthCustCatTwoSub.Size = New System.Drawing.Size(96, 16)
        Me.lblHealthCustCatTwoSub.TabIndex = 68
        Me.lblHealthCustCatTwoSub.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbHealthCustCatTwoPP
        '
        Me.cmbHealthCustCatTwoPP.Location = New System.Drawing.Point(256, 287)
        Me.cmbHealthCustCatTwoPP.Name = "cmbHealthCustCatTwoPP"
        Me.cmbHealthCustCatTwoPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbHealthCustCatTwoPP.TabIndex = 104
        '
        'txtHealthCustCatTwoValue
        '
        Me.txtHealthCustCatTwoValue.Location = New System.Drawing.Point(136, 287)
        Me.txtHealthCustCatTwoValue.Name = "txtHealthCustCatTwoValue"
        Me.txtHealthCustCatTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtHealthCustCatTwoValue.TabIndex = 103
        Me.txtHealthCustCatTwoValue.Text = "0"
        '
        'txtHealthCustCatTwoName
        '
        Me.txtHealthCustCatTwoName.Location = New System.Drawing.Point(16, 287)
        Me.txtHealthCustCatTwoName.MaxLength = 50
        Me.txtHealthCustCatTwoName.Name = "txtHealthCustCatTwoName"
        Me.txtHealthCustCatTwoName.Size = New System.Drawing.Size(104, 20)
        Me.txtHealthCustCatTwoName.TabIndex = 102
        Me.txtHealthCustCatTwoName.Text = ""
        '
        'lblHealthCustCatOneSub
        '
        Me.lblHealthCustCatOneSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthCustCatOneSub.Location = New System.Drawing.Point(408, 255)
        Me.lblHealthCustCatOneSub.Name = "lblHealthCustCatOneSub"
        Me.lblHealthCustCatOneSub.Size = New System.Drawing.Size(96, 16)
        Me.lblHealthCustCatOneSub.TabIndex = 64
        '
        'cmbHealthCustCatOnePP
        '
        Me.cmbHealthCustCatOnePP.Location = New System.Drawing.Point(256, 255)
        Me.cmbHealthCustCatOnePP.Name = "cmbHealthCustCatOnePP"
        Me.cmbHealthCustCatOnePP.Size = New System.Drawing.Size(112, 21)
        Me.cmbHealthCustCatOnePP.TabIndex = 101
        '
        'txtHealthCustCatOneValue
        '
        Me.txtHealthCustCatOneValue.Location = New System.Drawing.Point(136, 255)
        Me.txtHealthCustCatOneValue.Name = "txtHealthCustCatOneValue"
        Me.txtHealthCustCatOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtHealthCustCatOneValue.TabIndex = 100
        Me.txtHealthCustCatOneValue.Text = "0"
        '
        'txtHealthCustCatOneName
        '
        Me.txtHealthCustCatOneName.Location = New System.Drawing.Point(16, 255)
        Me.txtHealthCustCatOneName.MaxLength = 50
        Me.txtHealthCustCatOneName.Name = "txtHealthCustCatOneName"
        Me.txtHealthCustCatOneName.Size = New System.Drawing.Size(104, 20)
        Me.txtHealthCustCatOneName.TabIndex = 99
        Me.txtHealthCustCatOneName.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(680, 16)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPharmacySub
        '
        Me.lblPharmacySub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPharmacySub.Location = New System.Drawing.Point(408, 175)
        Me.lblPharmacySub.Name = "lblPharmacySub"
        Me.lblPharmacySub.Size = New System.Drawing.Size(96, 16)
        Me.lblPharmacySub.TabIndex = 59
        '
        'txtPharmacyValue
        '
        Me.txtPharmacyValue.Location = New System.Drawing.Point(136, 175)
        Me.txtPharmacyValue.Name = "txtPharmacyValue"
        Me.txtPharmacyValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPharmacyValue.TabIndex = 97
        Me.txtPharmacyValue.Text = "0"
        '
        'lblPharmacy
        '
        Me.lblPharmacy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPharmacy.Location = New System.Drawing.Point(16, 175)
        Me.lblPharmacy.Name = "lblPharmacy"
        Me.lblPharmacy.Size = New System.Drawing.Size(112, 16)
        Me.lblPharmacy.TabIndex = 57
        Me.lblPharmacy.Text = "Pharmacy"
        '
        'cmbPharmacyPP
        '
        Me.cmbPharmacyPP.Location = New System.Drawing.Point(256, 175)
        Me.cmbPharmacyPP.Name = "cmbPharmacyPP"
        Me.cmbPharmacyPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbPharmacyPP.TabIndex = 98
        '
        'lblSpecialistSub
        '
        Me.lblSpecialistSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecialistSub.Location = New System.Drawing.Point(408, 143)
        Me.lblSpecialistSub.Name = "lblSpecialistSub"
        Me.lblSpecialistSub.Size = New System.Drawing.Size(96, 16)
        Me.lblSpecialistSub.TabIndex = 55
        '
        'txtSpecialistValue
        '
        Me.txtSpecialistValue.Location = New System.Drawing.Point(136, 143)
        Me.txtSpecialistValue.Name = "txtSpecialistValue"
        Me.txtSpecialistValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSpecialistValue.TabIndex = 95
        Me.txtSpecialistValue.Text = "0"
        '
        'lblSpecialist
        '
        Me.lblSpecialist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecialist.Location = New System.Drawing.Point(16, 143)
        Me.lblSpecialist.Name = "lblSpecialist"
        Me.lblSpecialist.Size = New System.Drawing.Size(112, 16)
        Me.lblSpecialist.TabIndex = 53
        Me.lblSpecialist.Text = "Specialist"
        '
        'cmbSpecialistPP
        '
        Me.cmbSpecialistPP.Location = New System.Drawing.Point(256, 143)
        Me.cmbSpecialistPP.Name = "cmbSpecialistPP"
        Me.cmbSpecialistPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbSpecialistPP.TabIndex = 96
        '
        'lblOptometristSub
        '
        Me.lblOptometristSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptometristSub.Location = New System.Drawing.Point(408, 111)
        Me.lblOptometristSub.Name = "lblOptometristSub"
        Me.lblOptometristSub.Size = New System.Drawing.Size(96, 16)
        Me.lblOptometristSub.TabIndex = 51
        '
        'txtOptometristValue
        '
        Me.txtOptometristValue.Location = New System.Drawing.Point(136, 111)
        Me.txtOptometristValue.Name = "txtOptometristValue"
        Me.txtOptometristValue.Size = New System.Drawing.Size(72, 20)
        Me.txtOptometristValue.TabIndex = 93
        Me.txtOptometristValue.Text = "0"
        '
        'lblOptometrist
        '
        Me.lblOptometrist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptometrist.Location = New System.Drawing.Point(16, 111)
        Me.lblOptometrist.Name = "lblOptometrist"
        Me.lblOptometrist.Size = New System.Drawing.Size(112, 16)
        Me.lblOptometrist.TabIndex = 49
        Me.lblOptometrist.Text = "Optometrist"
        '
        'cmbOptometristPP
        '
        Me.cmbOptometristPP.Location = New System.Drawing.Point(256, 111)
        Me.cmbOptometristPP.Name = "cmbOptometristPP"
        Me.cmbOptometristPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbOptometristPP.TabIndex = 94
        '
        'lblDentistSub
        '
        Me.lblDentistSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDentistSub.Location = New System.Drawing.Point(408, 79)
        Me.lblDentistSub.Name = "lblDentistSub"
        Me.lblDentistSub.Size = New System.Drawing.Size(96, 16)
        Me.lblDentistSub.TabIndex = 47
        '
        'txtDentistValue
        '
        Me.txtDentistValue.Location = New System.Drawing.Point(136, 79)
        Me.txtDentistValue.Name = "txtDentistValue"
        Me.txtDentistValue.Size = New System.Drawing.Size(72, 20)
        Me.txtDentistValue.TabIndex = 91
        Me.txtDentistValue.Text = "0"
        '
        'lblDentist
        '
        Me.lblDentist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDentist.Location = New System.Drawing.Point(16, 79)
        Me.lblDentist.Name = "lblDentist"
        Me.lblDentist.Size = New System.Drawing.Size(112, 16)
        Me.lblDentist.TabIndex = 45
        Me.lblDentist.Text = "Dentist"
        '
        'cmbDocPP
        '
        Me.cmbDocPP.Location = New System.Drawing.Point(256, 47)
        Me.cmbDocPP.Name = "cmbDocPP"
        Me.cmbDocPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbDocPP.TabIndex = 90
        '
        'cmbDentistPP
        '
        Me.cmbDentistPP.Location = New System.Drawing.Point(256, 79)
        Me.cmbDentistPP.Name = "cmbDentistPP"
        Me.cmbDentistPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbDentistPP.TabIndex = 92
        '
        'btnSaveHealthData
        '
        Me.btnSaveHealthData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveHealthData.Location = New System.Drawing.Point(16, 335)
        Me.btnSaveHealthData.Name = "btnSaveHealthData"
        Me.btnSaveHealthData.Size = New System.Drawing.Size(136, 24)
        Me.btnSaveHealthData.TabIndex = 105
        Me.btnSaveHealthData.Text = "Save Health Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveHealthData, "Save current form data")
        '
        'lblDocSub
        '
        Me.lblDocSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocSub.Location = New System.Drawing.Point(408, 55)
        Me.lblDocSub.Name = "lblDocSub"
        Me.lblDocSub.Size = New System.Drawing.Size(96, 16)
        Me.lblDocSub.TabIndex = 41
        '
    End Sub

#End Region

End Class
