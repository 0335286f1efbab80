Imports System.Data.SqlClient
Imports DataAccessLayer
Imports SHDocVw
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'lblOtherCustTwoSub
        '
        Me.lblOtherCustTwoSub.Size = New System.Drawing.Size(96, 16)
        Me.lblOtherCustTwoSub.TabIndex = 102
        Me.lblOtherCustTwoSub.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbOtherCustTwoPP
        '
        Me.cmbOtherCustTwoPP.Location = New System.Drawing.Point(256, 287)
        Me.cmbOtherCustTwoPP.Name = "cmbOtherCustTwoPP"
        Me.cmbOtherCustTwoPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbOtherCustTwoPP.TabIndex = 153
        '
        'txtOtherCustTwoValue
        '
        Me.txtOtherCustTwoValue.Location = New System.Drawing.Point(136, 287)
        Me.txtOtherCustTwoValue.Name = "txtOtherCustTwoValue"
        Me.txtOtherCustTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtOtherCustTwoValue.TabIndex = 152
        Me.txtOtherCustTwoValue.Text = "0"
        '
        'txtOtherCustNameTwo
        '
        Me.txtOtherCustNameTwo.Location = New System.Drawing.Point(16, 287)
        Me.txtOtherCustNameTwo.MaxLength = 50
        Me.txtOtherCustNameTwo.Name = "txtOtherCustNameTwo"
        Me.txtOtherCustNameTwo.Size = New System.Drawing.Size(104, 20)
        Me.txtOtherCustNameTwo.TabIndex = 151
        Me.txtOtherCustNameTwo.Text = ""
        '
        'lblOtherCustOneSub
        '
        Me.lblOtherCustOneSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherCustOneSub.Location = New System.Drawing.Point(408, 255)
        Me.lblOtherCustOneSub.Name = "lblOtherCustOneSub"
        Me.lblOtherCustOneSub.Size = New System.Drawing.Size(96, 16)
        Me.lblOtherCustOneSub.TabIndex = 98
        '
        'cmbOtherCustOnePP
        '
        Me.cmbOtherCustOnePP.Location = New System.Drawing.Point(256, 255)
        Me.cmbOtherCustOnePP.Name = "cmbOtherCustOnePP"
        Me.cmbOtherCustOnePP.Size = New System.Drawing.Size(112, 21)
        Me.cmbOtherCustOnePP.TabIndex = 150
        '
        'txtOtherCustOneValue
        '
        Me.txtOtherCustOneValue.Location = New System.Drawing.Point(136, 255)
        Me.txtOtherCustOneValue.Name = "txtOtherCustOneValue"
        Me.txtOtherCustOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtOtherCustOneValue.TabIndex = 149
        Me.txtOtherCustOneValue.Text = "0"
        '
        'txtOtherCustNameOne
        '
        Me.txtOtherCustNameOne.Location = New System.Drawing.Point(16, 255)
        Me.txtOtherCustNameOne.MaxLength = 50
        Me.txtOtherCustNameOne.Name = "txtOtherCustNameOne"
        Me.txtOtherCustNameOne.Size = New System.Drawing.Size(104, 20)
        Me.txtOtherCustNameOne.TabIndex = 148
        Me.txtOtherCustNameOne.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 215)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(680, 16)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDonationsSub
        '
        Me.lblDonationsSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDonationsSub.Location = New System.Drawing.Point(408, 175)
        Me.lblDonationsSub.Name = "lblDonationsSub"
        Me.lblDonationsSub.Size = New System.Drawing.Size(96, 16)
        Me.lblDonationsSub.TabIndex = 93
        '
        'txtDonationsValue
        '
        Me.txtDonationsValue.Location = New System.Drawing.Point(136, 175)
        Me.txtDonationsValue.Name = "txtDonationsValue"
        Me.txtDonationsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtDonationsValue.TabIndex = 146
        Me.txtDonationsValue.Text = "0"
        '
        'lblDonationsHeader
        '
        Me.lblDonationsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDonationsHeader.Location = New System.Drawing.Point(16, 175)
        Me.lblDonationsHeader.Name = "lblDonationsHeader"
        Me.lblDonationsHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblDonationsHeader.TabIndex = 91
        Me.lblDonationsHeader.Text = "Donations"
        '
        'cmbDonationsPP
        '
        Me.cmbDonationsPP.Location = New System.Drawing.Point(256, 175)
        Me.cmbDonationsPP.Name = "cmbDonationsPP"
        Me.cmbDonationsPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbDonationsPP.TabIndex = 147
        '
        'lblGiftsSub
        '
        Me.lblGiftsSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiftsSub.Location = New System.Drawing.Point(408, 143)
        Me.lblGiftsSub.Name = "lblGiftsSub"
        Me.lblGiftsSub.Size = New System.Drawing.Size(96, 16)
        Me.lblGiftsSub.TabIndex = 89
        '
        'txtGiftsValue
        '
        Me.txtGiftsValue.Location = New System.Drawing.Point(136, 143)
        Me.txtGiftsValue.Name = "txtGiftsValue"
        Me.txtGiftsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtGiftsValue.TabIndex = 144
        Me.txtGiftsValue.Text = "0"
        '
        'lblGiftsHeader
        '
        Me.lblGiftsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiftsHeader.Location = New System.Drawing.Point(16, 143)
        Me.lblGiftsHeader.Name = "lblGiftsHeader"
        Me.lblGiftsHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblGiftsHeader.TabIndex = 87
        Me.lblGiftsHeader.Text = "Gifts"
        '
        'cmbGiftsPP
        '
        Me.cmbGiftsPP.Location = New System.Drawing.Point(256, 143)
        Me.cmbGiftsPP.Name = "cmbGiftsPP"
        Me.cmbGiftsPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbGiftsPP.TabIndex = 145
        '
        'lblBooksSub
        '
        Me.lblBooksSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBooksSub.Location = New System.Drawing.Point(408, 111)
        Me.lblBooksSub.Name = "lblBooksSub"
        Me.lblBooksSub.Size = New System.Drawing.Size(96, 16)
        Me.lblBooksSub.TabIndex = 85
        '
        'txtBooksValue
        '
        Me.txtBooksValue.Location = New System.Drawing.Point(136, 111)
        Me.txtBooksValue.Name = "txtBooksValue"
        Me.txtBooksValue.Size = New System.Drawing.Size(72, 20)
        Me.txtBooksValue.TabIndex = 142
        Me.txtBooksValue.Text = "0"
        '
        'lblBooksHeader
        '
        Me.lblBooksHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBooksHeader.Location = New System.Drawing.Point(16, 111)
        Me.lblBooksHeader.Name = "lblBooksHeader"
        Me.lblBooksHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblBooksHeader.TabIndex = 83
        Me.lblBooksHeader.Text = "Books"
        '
        'cmbBooksPP
        '
        Me.cmbBooksPP.Location = New System.Drawing.Point(256, 111)
        Me.cmbBooksPP.Name = "cmbBooksPP"
        Me.cmbBooksPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbBooksPP.TabIndex = 143
        '
        'lblSubscriptionsSub
        '
        Me.lblSubscriptionsSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubscriptionsSub.Location = New System.Drawing.Point(408, 79)
        Me.lblSubscriptionsSub.Name = "lblSubscriptionsSub"
        Me.lblSubscriptionsSub.Size = New System.Drawing.Size(96, 16)
        Me.lblSubscriptionsSub.TabIndex = 81
        '
        'txtSubscriptionsValue
        '
        Me.txtSubscriptionsValue.Location = New System.Drawing.Point(136, 79)
        Me.txtSubscriptionsValue.Name = "txtSubscriptionsValue"
        Me.txtSubscriptionsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSubscriptionsValue.TabIndex = 140
        Me.txtSubscriptionsValue.Text = "0"
        '
        'lblSubscriptionsHeader
        '
        Me.lblSubscriptionsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubscriptionsHeader.Location = New System.Drawing.Point(16, 79)
        Me.lblSubscriptionsHeader.Name = "lblSubscriptionsHeader"
        Me.lblSubscriptionsHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblSubscriptionsHeader.TabIndex = 79
        Me.lblSubscriptionsHeader.Text = "Subscriptions"
        '
        'cmbPetCarePP
        '
        Me.cmbPetCarePP.Location = New System.Drawing.Point(256, 47)
        Me.cmbPetCarePP.Name = "cmbPetCarePP"
        Me.cmbPetCarePP.Size = New System.Drawing.Size(112, 21)
        Me.cmbPetCarePP.TabIndex = 139
        '
        'cmbSubscriptionsPP
        '
        Me.cmbSubscriptionsPP.Location = New System.Drawing.Point(256, 79)
        Me.cmbSubscriptionsPP.Name = "cmbSubscriptionsPP"
        Me.cmbSubscriptionsPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbSubscriptionsPP.TabIndex = 141
        '
        'btnSaveOtherData
        '
        Me.btnSaveOtherData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveOtherData.Location = New System.Drawing.Point(16, 335)
        Me.btnSaveOtherData.Name = "btnSaveOtherData"
        Me.btnSaveOtherData.Size = New System.Drawing.Size(136, 24)
        Me.btnSaveOtherData.TabIndex = 154
        Me.btnSaveOtherData.Text = "Save Other Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveOtherData, "Save current form data")
        '
        'lblPetCareSub
        '
        Me.lblPetCareSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPetCareSub.Location = New System.Drawing.Point(408, 55)
        Me.lblPetCareSub.Name = "lblPetCareSub"
        Me.lblPetCareSub.Size = New System.Drawing.Size(96, 16)
        Me.lblPetCareSub.TabIndex = 75
        '
        'lblOtherSubHeader
        '
        Me.lblOtherSubHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherSubHeader.Location = New System.Drawing.Point(400, 15)
        Me.lblOtherSubHeader.Name = "lblOtherSubHeader"
        Me.lblOtherSubHeader.Size = New System.Drawing.Size(64, 16)
        Me.lblOtherSubHeader.TabIndex = 74
        Me.lblOtherSubHeader.Text = "Sub totals"
        '
        'lblOtherPPHeader
        '
        Me.lblOtherPPHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherPPHeader.Location = New System.Drawing.Point(264, 15)
        Me.lblOtherPPHeader.Name = "lblOtherPPHeader"
        Me.lblOtherPPHeader.Size = New System.Drawing.Size(96, 16)
        Me.lblOtherPPHeader.TabIndex = 73
        Me.lblOtherPPHeader.Text = "Payment periods"
        '
        'lblotherValueHeader
        '
        Me.lblotherValueHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblotherValueHeader.Location = New System.Drawing.Point(152, 15)
        Me.lblotherValueHeader.Name = "lblotherValueHeader"
        Me.lblotherValueHeader.Size = New System.Drawing.Size(48, 16)
        Me.lblotherValueHeader.TabIndex = 72
        Me.lblotherValueHeader.Text = "Values"
        '
        'txtPetCareValue
        '
        Me.txtPetCareValue.Location = New System.Drawing.Point(136, 47)
        Me.txtPetCareValue.Name = "txtPetCareValue"
        Me.txtPetCareValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPetCareValue.TabIndex = 138
        Me.txtPetCareValue.Text = "0"
        '
        'lblPetCareHeader
        '
        Me.lblPetCareHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPetCareHeader.Location = New System.Drawing.Point(16, 47)
        Me.lblPetCareHeader.Name = "lblPetCareHeader"
        Me.lblPetCareHeader.Size = New System.Drawing.Size(112, 16)
        Me.lblPetCareHeader.TabIndex = 70
        Me.lblPetCareHeader.Text = "Pet care"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.btnResetPersonalForm)
        Me.TabPage8.Controls.Add(Me.cboPartnerToiletriesCosmetics)
        Me.TabPage8.Controls.Add(Me.lblPartnerToiletriesCosmetic)
        Me.TabPage8.Controls.Add(Me.txtPartnerToiletriesCosmetics)
        Me.TabPage8.Controls.Add(Me.lblPartnerToiletriesCosmetics)
        Me.TabPage8.Controls.Add(Me.lblCustomSubOnePers)
        Me.TabPage8.Controls.Add(Me.cboCustomePPOnePers)
        Me.TabPage8.Controls.Add(Me.txtCustomOneValuePers)
        Me.TabPage8.Controls.Add(Me.txtCustomNameOnePers)
        Me.TabPage8.Controls.Add(Me.cboPartnerHairCare)
        Me.TabPage8.Controls.Add(Me.lblPartnerHairCar)
        Me.TabPage8.Controls.Add(Me.txtPartnerHairCare)
        Me.TabPage8.Controls.Add(Me.lblPartnerHairCare)
        Me.TabPage8.Controls.Add(Me.cboPartnerClothingShoes)
        Me.TabPage8.Controls.Add(Me.lblPartnerClothingShoe)
        Me.TabPage8.Controls.Add(Me.txtPartnerClothingShoes)
        Me.TabPage8.Controls.Add(Me.lblPartnerClothingShoes)
        Me.TabPage8.Controls.Add(Me.cboSelfToiletries)
        Me.TabPage8.Controls.Add(Me.lblSelfToiletrie)
        Me.TabPage8.Controls.Add(Me.txtSelfToiletries)
        Me.TabPage8.Controls.Add(Me.lblSelfToiletries)
        Me.TabPage8.Controls.Add(Me.cboSelfHairCare)
        Me.TabPage8.Controls.Add(Me.lblSelfHairCar)
        Me.TabPage8.Controls.Add(Me.txtSelfHairCare)
        Me.TabPage8.Controls.Add(Me.lblSelfHairCare)
        Me.TabPage8.Controls.Add(Me.lblPersonalCaptureDte)
        Me.TabPage8.Controls.Add(Me.lblCustomSubTwoPers)
        Me.TabPage8.Controls.Add(Me.cboCustomePPTwoPers)
        Me.TabPage8.Controls.Add(Me.txtCustomTwoValuePers)
        Me.TabPage8.Controls.Add(Me.txtCustomNameTwoPers)
        Me.TabPage8.Controls.Add(Me.Label19)
        Me.TabPage8.Controls.Add(Me.cboSelfClothingShoes)
        Me.TabPage8.Controls.Add(Me.btnSavePersonalData)
        Me.TabPage8.Controls.Add(Me.lblSelfClothingShoes)
        Me.TabPage8.Controls.Add(Me.lblPersonalSubHead)
        Me.TabPage8.Controls.Add(Me.lblPersonalPPHead)
        Me.TabPage8.Controls.Add(Me.lblPersonalValueHead)
        Me.TabPage8.Controls.Add(Me.txtSelfClothingShoes)
        Me.TabPage8.Controls.Add(Me.lblClothingShoesSelf)
        Me.TabPage8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(728, 390)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Personal"
        '
        'btnResetPersonalForm
        '
        Me.btnResetPersonalForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetPersonalForm.Location = New System.Drawing.Point(568, 344)
        Me.btnResetPersonalForm.Name = "btnResetPersonalForm"
        Me.btnResetPersonalForm.Size = New System.Drawing.Size(136, 24)
        Me.btnResetPersonalForm.TabIndex = 179
        Me.btnResetPersonalForm.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetPersonalForm, "Revert all form data to last saved data")
        '
        'cboPartnerToiletriesCosmetics
        '
        Me.cboPartnerToiletriesCosmetics.Location = New System.Drawing.Point(320, 193)
        Me.cboPartnerToiletriesCosmetics.Name = "cboPartnerToiletriesCosmetics"
        Me.cboPartnerToiletriesCosmetics.Size = New System.Drawing.Size(112, 21)
        Me.cboPartnerToiletriesCosmetics.TabIndex = 171
        '
        'lblPartnerToiletriesCosmetic
        '
        Me.lblPartnerToiletriesCosmetic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerToiletriesCosmetic.Location = New System.Drawing.Point(472, 201)
        Me.lblPartnerToiletriesCosmetic.Name = "lblPartnerToiletriesCosmetic"
        Me.lblPartnerToiletriesCosmetic.Size = New System.Drawing.Size(96, 16)
        Me.lblPartnerToiletriesCosmetic.TabIndex = 148
        '
        'txtPartnerToiletriesCosmetics
        '
        Me.txtPartnerToiletriesCosmetics.Location = New System.Drawing.Point(200, 193)
        Me.txtPartnerToiletriesCosmetics.Name = "txtPartnerToiletriesCosmetics"
        Me.txtPartnerToiletriesCosmetics.Size = New System.Drawing.Size(72, 20)
        Me.txtPartnerToiletriesCosmetics.TabIndex = 170
        Me.txtPartnerToiletriesCosmetics.Text = "0"
        '
        'lblPartnerToiletriesCosmetics
        '
        Me.lblPartnerToiletriesCosmetics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerToiletriesCosmetics.Location = New System.Drawing.Point(12, 193)
        Me.lblPartnerToiletriesCosmetics.Name = "lblPartnerToiletriesCosmetics"
        Me.lblPartnerToiletriesCosmetics.Size = New System.Drawing.Size(172, 16)
        Me.lblPartnerToiletriesCosmetics.TabIndex = 146
        Me.lblPartnerToiletriesCosmetics.Text = "Partner -- Toiletries / Cosmetics"
        '
        'lblCustomSubOnePers
        '
        Me.lblCustomSubOnePers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomSubOnePers.Location = New System.Drawing.Point(472, 289)
        Me.lblCustomSubOnePers.Name = "lblCustomSubOnePers"
        Me.lblCustomSubOnePers.Size = New System.Drawing.Size(96, 16)
        Me.lblCustomSubOnePers.TabIndex = 145
        '
        'cboCustomePPOnePers
        '
        Me.cboCustomePPOnePers.Location = New System.Drawing.Point(320, 289)
        Me.cboCustomePPOnePers.Name = "cboCustomePPOnePers"
        Me.cboCustomePPOnePers.Size = New System.Drawing.Size(112, 21)
        Me.cboCustomePPOnePers.TabIndex = 174
        '
        'txtCustomOneValuePers
        '
        Me.txtCustomOneValuePers.Location = New System.Drawing.Point(200, 289)
        Me.txtCustomOneValuePers.Name = "txtCustomOneValuePers"
        Me.txtCustomOneValuePers.Size = New System.Drawing.Size(72, 20)
        Me.txtCustomOneValuePers.TabIndex = 173
        Me.txtCustomOneValuePers.Text = "0"
        '
        'txtCustomNameOnePers
        '
        Me.txtCustomNameOnePers.Location = New System.Drawing.Point(12, 289)
        Me.txtCustomNameOnePers.MaxLength = 50
        Me.txtCustomNameOnePers.Name = "txtCustomNameOnePers"
        Me.txtCustomNameOnePers.Size = New System.Drawing.Size(172, 20)
        Me.txtCustomNameOnePers.TabIndex = 172
        Me.txtCustomNameOnePers.Text = ""
        '
        'cboPartnerHairCare
        '
        Me.cboPartnerHairCare.Location = New System.Drawing.Point(320, 161)
        Me.cboPartnerHairCare.Name = "cboPartnerHairCare"
        Me.cboPartnerHairCare.Size = New System.Drawing.Size(112, 21)
        Me.cboPartnerHairCare.TabIndex = 169
        '
        'lblPartnerHairCar
        '
        Me.lblPartnerHairCar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerHairCar.Location = New System.Drawing.Point(472, 169)
        Me.lblPartnerHairCar.Name = "lblPartnerHairCar"
        Me.lblPartnerHairCar.Size = New System.Drawing.Size(96, 16)
        Me.lblPartnerHairCar.TabIndex = 140
        '
        'txtPartnerHairCare
        '
        Me.txtPartnerHairCare.Location = New System.Drawing.Point(200, 161)
        Me.txtPartnerHairCare.Name = "txtPartnerHairCare"
        Me.txtPartnerHairCare.Size = New System.Drawing.Size(72, 20)
        Me.txtPartnerHairCare.TabIndex = 168
        Me.txtPartnerHairCare.Text = "0"
        '
        'lblPartnerHairCare
        '
        Me.lblPartnerHairCare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerHairCare.Location = New System.Drawing.Point(12, 161)
        Me.lblPartnerHairCare.Name = "lblPartnerHairCare"
        Me.lblPartnerHairCare.Size = New System.Drawing.Size(164, 16)
        Me.lblPartnerHairCare.TabIndex = 138
        Me.lblPartnerHairCare.Text = "Partner -- Hair Care"
        '
        'cboPartnerClothingShoes
        '
        Me.cboPartnerClothingShoes.Location = New System.Drawing.Point(320, 129)
        Me.cboPartnerClothingShoes.Name = "cboPartnerClothingShoes"
        Me.cboPartnerClothingShoes.Size = New System.Drawing.Size(112, 21)
        Me.cboPartnerClothingShoes.TabIndex = 167
        '
        'lblPartnerClothingShoe
        '
        Me.lblPartnerClothingShoe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerClothingShoe.Location = New System.Drawing.Point(472, 137)
        Me.lblPartnerClothingShoe.Name = "lblPartnerClothingShoe"
        Me.lblPartnerClothingShoe.Size = New System.Drawing.Size(96, 16)
        Me.lblPartnerClothingShoe.TabIndex = 136
        '
        'txtPartnerClothingShoes
        '
        Me.txtPartnerClothingShoes.Location = New System.Drawing.Point(200, 129)
        Me.txtPartnerClothingShoes.Name = "txtPartnerClothingShoes"
        Me.txtPartnerClothingShoes.Size = New System.Drawing.Size(72, 20)
        Me.txtPartnerClothingShoes.TabIndex = 166
        Me.txtPartnerClothingShoes.Text = "0"
        '
        'lblPartnerClothingShoes
        '
        Me.lblPartnerClothingShoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerClothingShoes.Location = New System.Drawing.Point(12, 129)
        Me.lblPartnerClothingShoes.Name = "lblPartnerClothingShoes"
        Me.lblPartnerClothingShoes.Size = New System.Drawing.Size(148, 16)
        Me.lblPartnerClothingShoes.TabIndex = 134
        Me.lblPartnerClothingShoes.Text = "Partner -- Clothing / Shoes"
        '
        'cboSelfToiletries
        '
        Me.cboSelfToiletries.Location = New System.Drawing.Point(320, 97)
        Me.cboSelfToiletries.Name = "cboSelfToiletries"
        Me.cboSelfToiletries.Size = New System.Drawing.Size(112, 21)
        Me.cboSelfToiletries.TabIndex = 165
        '
        'lblSelfToiletrie
        '
        Me.lblSelfToiletrie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfToiletrie.Location = New System.Drawing.Point(472, 105)
        Me.lblSelfToiletrie.Name = "lblSelfToiletrie"
        Me.lblSelfToiletrie.Size = New System.Drawing.Size(96, 16)
        Me.lblSelfToiletrie.TabIndex = 132
        '
        'txtSelfToiletries
        '
        Me.txtSelfToiletries.Location = New System.Drawing.Point(200, 97)
        Me.txtSelfToiletries.Name = "txtSelfToiletries"
        Me.txtSelfToiletries.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfToiletries.TabIndex = 164
        Me.txtSelfToiletries.Text = "0"
        '
        'lblSelfToiletries
        '
        Me.lblSelfToiletries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfToiletries.Location = New System.Drawing.Point(12, 97)
        Me.lblSelfToiletries.Name = "lblSelfToiletries"
        Me.lblSelfToiletries.Size = New System.Drawing.Size(112, 16)
        Me.lblSelfToiletries.TabIndex = 130
        Me.lblSelfToiletries.Text = "Self -- Toiletries"
        '
        'cboSelfHairCare
        '
        Me.cboSelfHairCare.Location = New System.Drawing.Point(320, 65)
        Me.cboSelfHairCare.Name = "cboSelfHairCare"
        Me.cboSelfHairCare.Size = New System.Drawing.Size(112, 21)
        Me.cboSelfHairCare.TabIndex = 163
        '
        'lblSelfHairCar
        '
        Me.lblSelfHairCar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfHairCar.Location = New System.Drawing.Point(472, 73)
        Me.lblSelfHairCar.Name = "lblSelfHairCar"
        Me.lblSelfHairCar.Size = New System.Drawing.Size(96, 16)
        Me.lblSelfHairCar.TabIndex = 128
        '
        'txtSelfHairCare
        '
        Me.txtSelfHairCare.Location = New System.Drawing.Point(200, 65)
        Me.txtSelfHairCare.Name = "txtSelfHairCare"
        Me.txtSelfHairCare.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfHairCare.TabIndex = 162
        Me.txtSelfHairCare.Text = "0"
        '
        'lblSelfHairCare
        '
        Me.lblSelfHairCare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfHairCare.Location = New System.Drawing.Point(12, 65)
        Me.lblSelfHairCare.Name = "lblSelfHairCare"
        Me.lblSelfHairCare.Size = New System.Drawing.Size(156, 16)
        Me.lblSelfHairCare.TabIndex = 126
        Me.lblSelfHairCare.Text = "Self -- Hair Care"
        '
        'lblPersonalCaptureDte
        '
        Me.lblPersonalCaptureDte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalCaptureDte.Location = New System.Drawing.Point(180, 350)
        Me.lblPersonalCaptureDte.Name = "lblPersonalCaptureDte"
        Me.lblPersonalCaptureDte.Size = New System.Drawing.Size(364, 24)
        Me.lblPersonalCaptureDte.TabIndex = 125
        '
        'lblCustomSubTwoPers
        '
        Me.lblCustomSubTwoPers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomSubTwoPers.Location = New System.Drawing.Point(472, 313)
        Me.lblCustomSubTwoPers.Name = "lblCustomSubTwoPers"
        Me.lblCustomSubTwoPers.Size = New System.Drawing.Size(96, 16)
        Me.lblCustomSubTwoPers.TabIndex = 124
        Me.lblCustomSubTwoPers.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCustomePPTwoPers
        '
        Me.cboCustomePPTwoPers.Location = New System.Drawing.Point(320, 313)
        Me.cboCustomePPTwoPers.Name = "cboCustomePPTwoPers"
        Me.cboCustomePPTwoPers.Size = New System.Drawing.Size(112, 21)
        Me.cboCustomePPTwoPers.TabIndex = 177
        '
        'txtCustomTwoValuePers
        '
        Me.txtCustomTwoValuePers.Location = New System.Drawing.Point(200, 313)
        Me.txtCustomTwoValuePers.Name = "txtCustomTwoValuePers"
        Me.txtCustomTwoValuePers.Size = New System.Drawing.Size(72, 20)
        Me.txtCustomTwoValuePers.TabIndex = 176
        Me.txtCustomTwoValuePers.Text = "0"
        '
        'txtCustomNameTwoPers
        '
        Me.txtCustomNameTwoPers.Location = New System.Drawing.Point(12, 313)
        Me.txtCustomNameTwoPers.MaxLength = 50
        Me.txtCustomNameTwoPers.Name = "txtCustomNameTwoPers"
        Me.txtCustomNameTwoPers.Size = New System.Drawing.Size(172, 20)
        Me.txtCustomNameTwoPers.TabIndex = 175
        Me.txtCustomNameTwoPers.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(20, 246)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(680, 16)
        Me.Label19.TabIndex = 120
        Me.Label19.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboSelfClothingShoes
        '
        Me.cboSelfClothingShoes.Location = New System.Drawing.Point(320, 33)
        Me.cboSelfClothingShoes.Name = "cboSelfClothingShoes"
        Me.cboSelfClothingShoes.Size = New System.Drawing.Size(112, 21)
        Me.cboSelfClothingShoes.TabIndex = 161
        '
        'btnSavePersonalData
        '
        Me.btnSavePersonalData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSavePersonalData.Location = New System.Drawing.Point(12, 342)
        Me.btnSavePersonalData.Name = "btnSavePersonalData"
        Me.btnSavePersonalData.Size = New System.Drawing.Size(148, 24)
        Me.btnSavePersonalData.TabIndex = 178
        Me.btnSavePersonalData.Text = "Save Personal Data"
        Me.ttSaveData.SetToolTip(Me.btnSavePersonalData, "Save current form data")
        '
        'lblSelfClothingShoes
        '
        Me.lblSelfClothingShoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfClothingShoes.Location = New System.Drawing.Point(472, 41)
        Me.lblSelfClothingShoes.Name = "lblSelfClothingShoes"
        Me.lblSelfClothingShoes.Size = New System.Drawing.Size(96, 16)
        Me.lblSelfClothingShoes.TabIndex = 117
        '
        'lblPersonalSubHead
        '
        Me.lblPersonalSubHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalSubHead.Location = New System.Drawing.Point(472, 9)
        Me.lblPersonalSubHead.Name = "lblPersonalSubHead"
        Me.lblPersonalSubHead.Size = New System.Drawing.Size(64, 16)
        Me.lblPersonalSubHead.TabIndex = 116
        Me.lblPersonalSubHead.Text = "Sub totals"
        '
        'lblPersonalPPHead
        '
        Me.lblPersonalPPHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalPPHead.Location = New System.Drawing.Point(336, 9)
        Me.lblPersonalPPHead.Name = "lblPersonalPPHead"
        Me.lblPersonalPPHead.Size = New System.Drawing.Size(96, 16)
        Me.lblPersonalPPHead.TabIndex = 115
        Me.lblPersonalPPHead.Text = "Payment periods"
        '
        'lblPersonalValueHead
        '
        Me.lblPersonalValueHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalValueHead.Location = New System.Drawing.Point(224, 9)
        Me.lblPersonalValueHead.Name = "lblPersonalValueHead"
        Me.lblPersonalValueHead.Size = New System.Drawing.Size(48, 16)
        Me.lblPersonalValueHead.TabIndex = 114
        Me.lblPersonalValueHead.Text = "Values"
        '
        'txtSelfClothingShoes
        '
        Me.txtSelfClothingShoes.Location = New System.Drawing.Point(200, 33)
        Me.txtSelfClothingShoes.Name = "txtSelfClothingShoes"
        Me.txtSelfClothingShoes.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfClothingShoes.TabIndex = 160
        Me.txtSelfClothingShoes.Text = "0"
        '
        'lblClothingShoesSelf
        '
        Me.lblClothingShoesSelf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClothingShoesSelf.Location = New System.Drawing.Point(12, 33)
        Me.lblClothingShoesSelf.Name = "lblClothingShoesSelf"
        Me.lblClothingShoesSelf.Size = New System.Drawing.Size(132, 16)
        Me.lblClothingShoesSelf.TabIndex = 112
        Me.lblClothingShoesSelf.Text = "Self -- Clothing / Shoes"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.btnResetTransportForm)
        Me.TabPage10.Controls.Add(Me.cboPublicTransportPP)
        Me.TabPage10.Controls.Add(Me.lblPublicTransportSubTotal)
        Me.TabPage10.Controls.Add(Me.txtPublicTransportValue)
        Me.TabPage10.Controls.Add(Me.lblPublicTransport)
        Me.TabPage10.Controls.Add(Me.cboRepaymentsPP)
        Me.TabPage10.Controls.Add(Me.lblRepaymentsSubTotal)
        Me.TabPage10.Controls.Add(Me.txtRepaymentsValue)
        Me.TabPage10.Controls.Add(Me.lblRepayments)
        Me.TabPage10.Controls.Add(Me.lblTransportCatOneSubTotal)
        Me.TabPage10.Controls.Add(Me.cboTransportCatOnePP)
        Me.TabPage10.Controls.Add(Me.txtTransportCatOneValue)
        Me.TabPage10.Controls.Add(Me.txtTransportCatOneName)
        Me.TabPage10.Controls.Add(Me.cboPetrolOilPP)
        Me.TabPage10.Controls.Add(Me.lblPetrolOilSubTotal)
        Me.TabPage10.Controls.Add(Me.txtPetrolOilValue)
        Me.TabPage10.Controls.Add(Me.lblPetrolOil)
        Me.TabPage10.Controls.Add(Me.cboMaintenancePP)
        Me.TabPage10.Controls.Add(Me.lblMaintenanceSubTotal)
        Me.TabPage10.Controls.Add(Me.txtMaintenanceValue)
        Me.TabPage10.Controls.Add(Me.lblMaintenance)
        Me.TabPage10.Controls.Add(Me.cboAssociationsPP)
        Me.TabPage10.Controls.Add(Me.lblAssociationsSubTotal)
        Me.TabPage10.Controls.Add(Me.txtAssociationsValue)
        Me.TabPage10.Controls.Add(Me.lblAssociations)
        Me.TabPage10.Controls.Add(Me.cboInsurancesPP)
        Me.TabPage10.Controls.Add(Me.lblInsurancesSubTotal)
        Me.TabPage10.Controls.Add(Me.txtInsurancesValue)
        Me.TabPage10.Controls.Add(Me.lblInsurances)
        Me.TabPage10.Controls.Add(Me.lblTransportLastSavedDate)
        Me.TabPage10.Controls.Add(Me.lblTransportCatTwoSubTotal)
        Me.TabPage10.Controls.Add(Me.cboTransportCatTwoPP)
        Me.TabPage10.Controls.Add(Me.txtTransportCatTwoValue)
        Me.TabPage10.Controls.Add(Me.txtTransportCatTwoName)
        Me.TabPage10.Controls.Add(Me.Label3)
        Me.TabPage10.Controls.Add(Me.cboRegistrationPP)
        Me.TabPage10.Controls.Add(Me.btnSaveTransportData)
        Me.TabPage10.Controls.Add(Me.lblRegistrationSubTotal)
        Me.TabPage10.Controls.Add(Me.Label5)
        Me.TabPage10.Controls.Add(Me.Label6)
        Me.TabPage10.Controls.Add(Me.Label7)
        Me.TabPage10.Controls.Add(Me.txtRegistrationValue)
        Me.TabPage10.Controls.Add(Me.lblRegistration)
        Me.TabPage10.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(728, 390)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Transport"
        '
        'btnResetTransportForm
        '
        Me.btnResetTransportForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetTransportForm.Location = New System.Drawing.Point(568, 344)
        Me.btnResetTransportForm.Name = "btnResetTransportForm"
        Me.btnResetTransportForm.Size = New System.Drawing.Size(136, 24)
        Me.btnResetTransportForm.TabIndex = 201
        Me.btnResetTransportForm.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetTransportForm, "Revert all form data to last saved data")
        '
        'cboPublicTransportPP
        '
        Me.cboPublicTransportPP.Location = New System.Drawing.Point(256, 224)
        Me.cboPublicTransportPP.Name = "cboPublicTransportPP"
        Me.cboPublicTransportPP.Size = New System.Drawing.Size(112, 21)
        Me.cboPublicTransportPP.TabIndex = 193
        '
        'lblPublicTransportSubTotal
        '
        Me.lblPublicTransportSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublicTransportSubTotal.Location = New System.Drawing.Point(408, 232)
        Me.lblPublicTransportSubTotal.Name = "lblPublicTransportSubTotal"
        Me.lblPublicTransportSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblPublicTransportSubTotal.TabIndex = 76
        '
        'txtPublicTransportValue
        '
        Me.txtPublicTransportValue.Location = New System.Drawing.Point(136, 224)
        Me.txtPublicTransportValue.Name = "txtPublicTransportValue"
        Me.txtPublicTransportValue.Size = New System.Drawing.Size(72, 20)
        Me.txtPublicTransportValue.TabIndex = 192
        Me.txtPublicTransportValue.Text = "0"
        '
        'lblPublicTransport
        '
        Me.lblPublicTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublicTransport.Location = New System.Drawing.Point(16, 224)
        Me.lblPublicTransport.Name = "lblPublicTransport"
    End Sub

End Class
