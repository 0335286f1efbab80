''' <summary>
''' The ten category tabs as the program lays them out: each row's amount box, pay-period list
''' and yearly subtotal label, with the tab's Save and Reset buttons and its first custom name.
''' </summary>
Public Class Tab
    ''' <summary>
    ''' This is the name of the tab's save button. ClickOn brings the button's tab page to the front
    ''' before clicking, so a test can save any tab without selecting it first. The
    ''' letters-in-an-amount test clicks every tab's Save once and expects two boxes from each.
    ''' </summary>
    Public Save As String
    ''' <summary>
    ''' This is the name of the button that restores the tab's boxes. SaveTests overwrites every
    ''' amount before clicking it, so that a reload of the saved values shows. Income's reset is
    ''' btnReset, and the Income test checks that it clears the combined lines and the annual total.
    ''' </summary>
    Public Reset As String
    ''' <summary>
    ''' Each row holds three control names in a fixed order that every test indexes by position: (0)
    ''' the amount TextBox, (1) the pay-period ComboBox, (2) the yearly subtotal label. Each name
    ''' must match exactly one control on Form1, spelling included, because Find takes Single of
    ''' Controls.Find and throws on none or several. Row order matters too. SaveTests gives row i
    ''' the amount (i + 1).25 and the period Periods(i Mod 6). The Income test treats rows (0,1),
    ''' (2,3) and (4,5) as self and partner for full time, part time and overtime.
    ''' </summary>
    Public Rows As String()()
    ''' <summary>
    ''' This is the name of the box holding the tab's first custom category name. It is Nothing for
    ''' Home and Income, and SaveTests then skips typing and checking a custom name.
    ''' </summary>
    Public CustomName As String

    ''' <summary>
    ''' The dictionary is keyed by tab name, and its ten entries feed Names, so every theory runs
    ''' once per tab. Row counts range from six on Income to fifteen on Home, and SaveTests wraps
    ''' its period list on any tab with more than six rows. The field is read only, but the
    ''' dictionary and each Tab's fields are mutable and shared by every test in the run. A test
    ''' that changed them would change what later tests drive. Tests look entries up by the exact
    ''' key strings used here, such as "Home" and "Income".
    ''' </summary>
    Public Shared ReadOnly All As New Dictionary(Of String, Tab) From {
        {"Children", New Tab With {.Save = "btnChildrenSavedata", .CustomName = "txtChildrenCustomOne", .Reset = "btnResetChild", .Rows = {
            ({"txtChildrenClothingValue", "cboPPClothing", "lblSubTotalsClothing"}),
            ({"txtChildrenChildCareValue", "cboPPChildCare", "lblChildrenChildcareSubTotal"}),
            ({"txtChildrenEduFeeValue", "cboCildrenPPEducationFee", "lblChildrenEduFeeSubTotal"}),
            ({"txtChildrenSportValue", "cboChildrenPPSport", "lblChildrenSportsSubTotal"}),
            ({"txtChildrenAllowancesValue", "cboChildrenPPAllowances", "lblChildrenAllowancesSubTotal"}),
            ({"txtChildrenCustomOneValue", "cboChildrenPPCustomOne", "lblChildrenCustomOneSubTotal"}),
            ({"txtChildrenCustomTwoValue", "cboChildrenPPCustomTwo", "lblChildrenCustomTwoSubTotal"})}}},
        {"Transport", New Tab With {.Save = "btnSaveTransportData", .CustomName = "txtTransportCatOneName", .Reset = "btnResetTransportForm", .Rows = {
            ({"txtRegistrationValue", "cboRegistrationPP", "lblRegistrationSubTotal"}),
            ({"txtInsurancesValue", "cboInsurancesPP", "lblInsurancesSubTotal"}),
            ({"txtAssociationsValue", "cboAssociationsPP", "lblAssociationsSubTotal"}),
            ({"txtMaintenanceValue", "cboMaintenancePP", "lblMaintenanceSubTotal"}),
            ({"txtPetrolOilValue", "cboPetrolOilPP", "lblPetrolOilSubTotal"}),
            ({"txtRepaymentsValue", "cboRepaymentsPP", "lblRepaymentsSubTotal"}),
            ({"txtPublicTransportValue", "cboPublicTransportPP", "lblPublicTransportSubTotal"}),
            ({"txtTransportCatOneValue", "cboTransportCatOnePP", "lblTransportCatOneSubTotal"}),
            ({"txtTransportCatTwoValue", "cboTransportCatTwoPP", "lblTransportCatTwoSubTotal"})}}},
        {"Entertainment", New Tab With {.Save = "btnSaveEnterData", .CustomName = "txtEnterCusOneName", .Reset = "btnResetEntForm", .Rows = {
            ({"txtRestaurantsBarsValue", "cboRestaurantsBarsPP", "lblRestaurantsBarsSubTotal"}),
            ({"txtConcertsTheatersValue", "cboConcertsTheatersPP", "lblConcertsTheatersSubTotal"}),
            ({"txtMoviesVideosValue", "cboMoviesVideosPP", "lblMoviesVideosSubTotal"}),
            ({"txtCDsDVDsValues", "cboCDsDVDsPP", "lblCDsDVDsSubTotal"}),
            ({"txtSportsFitnessValues", "cboSportsFitnessPP", "lblSportsFitnessSubTotal"}),
            ({"txtClubsHobbiesValues", "cboClubsHobbiesPP", "lblClubsHobbiesSubTotal"}),
            ({"txtEnterCusOneValue", "cboEnterCusOnePP", "lblEnterCusOneSubTotal"}),
            ({"txtEnterCusTwoValue", "cboEnterCusTwoPP", "lblEnterCusTwoSubTotal"})}}},
        {"Personal", New Tab With {.Save = "btnSavePersonalData", .CustomName = "txtCustomNameOnePers", .Reset = "btnResetPersonalForm", .Rows = {
            ({"txtSelfClothingShoes", "cboSelfClothingShoes", "lblSelfClothingShoes"}),
            ({"txtSelfHairCare", "cboSelfHairCare", "lblSelfHairCar"}),
            ({"txtSelfToiletries", "cboSelfToiletries", "lblSelfToiletrie"}),
            ({"txtPartnerClothingShoes", "cboPartnerClothingShoes", "lblPartnerClothingShoe"}),
            ({"txtPartnerHairCare", "cboPartnerHairCare", "lblPartnerHairCar"}),
            ({"txtPartnerToiletriesCosmetics", "cboPartnerToiletriesCosmetics", "lblPartnerToiletriesCosmetic"}),
            ({"txtCustomOneValuePers", "cboCustomePPOnePers", "lblCustomSubOnePers"}),
            ({"txtCustomTwoValuePers", "cboCustomePPTwoPers", "lblCustomSubTwoPers"})}}},
        {"Financial", New Tab With {.Save = "btnSaveFinancialData", .CustomName = "txtFinanCustOneName", .Reset = "btnResetFinForm", .Rows = {
            ({"txtPersonalLoansValue", "cboPersonalLoansPP", "lblPersonalLoansSub"}),
            ({"txtCreditCardsValue", "cboCreditCardsPP", "lblCreditCardsSub"}),
            ({"txtBankFeesAndChargesValue", "cboBankFeesAndChargesPP", "lblBankFeesAndChargesSub"}),
            ({"txtSelfTaxValue", "cboSelfTaxPP", "lblSelfTaxSub"}),
            ({"txtSelfInsuranceValue", "cboSelfInsurancePP", "lblSelfInsuranceSub"}),
            ({"txtPartnerTaxValue", "cboPartnerTaxPP", "lblPartnerTaxSub"}),
            ({"txtPartnerInsuranceValue", "cboPartnerInsurancePP", "lblPartnerInsuranceSub"}),
            ({"txtFinanCustOneValue", "cboFinanCustOnePP", "lblFinanCustOneSub"}),
            ({"txtFinanCustTwoValue", "cboFinanCustTwoPP", "lblFinanCustTwoSub"})}}},
        {"Home", New Tab With {.Save = "btnSaveHomeData", .Reset = "btnResetHomeForm", .Rows = {
            ({"txtHomeMortgageOrRentValue", "cmbHomeMortgageOrRentPP", "lblHomeMortgageOrRentSub"}),
            ({"txtCouncilRatesValue", "cmbCouncilRatesPP", "lblCouncilRatesSub"}),
            ({"txtWaterValue", "cmbWaterPP", "lblWaterSub"}),
            ({"txtSewageValue", "cmbSewagePP", "lblSewageSub"}),
            ({"txtRefuseValue", "cmbRefusePP", "lblRefuseSub"}),
            ({"txtElectricityValue", "cmbElectricityPP", "lblElectricitySub"}),
            ({"txtGasValue", "cmbGasPP", "lblGasSub"}),
            ({"txtHomePhoneValue", "cmbHomePhonePP", "lblHomePhoneSub"}),
            ({"txtMobilePhoneValue", "cmbMobilePhonePP", "lblMobilePhoneSub"}),
            ({"txtMobilePhonePartnerValue", "cmbMobilePhonePartnerPP", "lblMobilePhonePartnerSub"}),
            ({"txtBodyCorpValue", "cmbBodyCorpPP", "lblBodyCorpSub"}),
            ({"txtRenovationsValue", "cmbRenovationsPP", "lblRenovationsSub"}),
            ({"txtFurnitureOrAppliancesValue", "cmbFurnitureOrAppliancesPP", "lblFurnitureOrAppliancesSub"}),
            ({"txtInsuranceValue", "cmbInsurancePP", "lblInsuranceSub"}),
            ({"txtGardenValue", "cmbGardenPP", "lblGardenSub"})}}},
        {"Health", New Tab With {.Save = "btnSaveHealthData", .CustomName = "txtHealthCustCatOneName", .Reset = "btnResetHealthForm", .Rows = {
            ({"txtDocValue", "cmbDocPP", "lblDocSub"}),
            ({"txtDentistValue", "cmbDentistPP", "lblDentistSub"}),
            ({"txtOptometristValue", "cmbOptometristPP", "lblOptometristSub"}),
            ({"txtSpecialistValue", "cmbSpecialistPP", "lblSpecialistSub"}),
            ({"txtPharmacyValue", "cmbPharmacyPP", "lblPharmacySub"}),
            ({"txtHealthCustCatOneValue", "cmbHealthCustCatOnePP", "lblHealthCustCatOneSub"}),
            ({"txtHealthCustCatTwoValue", "cmbHealthCustCatTwoPP", "lblHealthCustCatTwoSub"})}}},
        {"Food", New Tab With {.Save = "btnSaveFoodData", .CustomName = "txtFoodCustNameOne", .Reset = "btnResetFoodForm", .Rows = {
            ({"txtSupermarketValue", "cmbSupermarketPP", "lblSupermarketSub"}),
            ({"txtFruitVegetablesValue", "cmbFruitVegetablesPP", "lblFruitVegetablesSub"}),
            ({"txtButcherValue", "cmbButcherPP", "lblButcherSub"}),
            ({"txtAlcoholValue", "cmbAlcoholPP", "lblAlcoholSub"}),
            ({"txtFoodCustOneValue", "cmbFoodCustOnePP", "lblFoodCustOneSub"}),
            ({"txtFoodCustTwoValue", "cmbFoodCustTwoPP", "lblFoodCustTwoSub"}),
            ({"txtFoodCustThreeValue", "cmbFoodCustThreePP", "lblFoodCustThreeSub"})}}},
        {"Other", New Tab With {.Save = "btnSaveOtherData", .CustomName = "txtOtherCustNameOne", .Reset = "btnResetOtherForm", .Rows = {
            ({"txtPetCareValue", "cmbPetCarePP", "lblPetCareSub"}),
            ({"txtSubscriptionsValue", "cmbSubscriptionsPP", "lblSubscriptionsSub"}),
            ({"txtBooksValue", "cmbBooksPP", "lblBooksSub"}),
            ({"txtGiftsValue", "cmbGiftsPP", "lblGiftsSub"}),
            ({"txtDonationsValue", "cmbDonationsPP", "lblDonationsSub"}),
            ({"txtOtherCustOneValue", "cmbOtherCustOnePP", "lblOtherCustOneSub"}),
            ({"txtOtherCustTwoValue", "cmbOtherCustTwoPP", "lblOtherCustTwoSub"})}}},
        {"Income", New Tab With {.Save = "btnSaveIncomeData", .Reset = "btnReset", .Rows = {
            ({"txtSelfInFullValue", "cmbFreqSelfFull", "lblFulltimeSelfSub"}),
            ({"txtPartInFullValue", "cmbFreqPartFull", "lblFulltimePartSub"}),
            ({"txtSelfInParttimeValue", "cmbFreqSelfPart", "lblParttimeSelfSub"}),
            ({"txtPartInParttimeValue", "cmbFreqPartPart", "lblParttimePartSub"}),
            ({"txtSelfInOvertimeValue", "cmbFreqSelfOver", "lblOvertimeSelfSub"}),
            ({"txtPartInOvertimeValue", "cmbFreqPartOver", "lblOvertimePartSub"})}}}}

    ''' <summary>The tab names, one test case each.</summary>
    Public Shared ReadOnly Property Names As IEnumerable(Of Object())
        Get
            ' MemberData passes each Object array as one call's argument list, so each tab name is
            ' wrapped alone to become the single tabName argument. The Select over the keys is
            ' lazy; the sequence is built each time xUnit enumerates the property.
            Return All.Keys.Select(Function(name) New Object() {name})
        End Get
    End Property
End Class
