#Region " Imports"

Imports System
Imports System.Diagnostics
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.ComponentModel
Imports System.Drawing.Color
Imports Microsoft.Win32

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnResetChild = New System.Windows.Forms.Button
        Me.lblChildrenAnnualAllocation = New System.Windows.Forms.Label
        Me.lblChildrenCustomTwoSubTotal = New System.Windows.Forms.Label
        Me.cboChildrenPPCustomTwo = New System.Windows.Forms.ComboBox
        Me.txtChildrenCustomTwoValue = New System.Windows.Forms.TextBox
        Me.txtChildrenCustomeTwo = New System.Windows.Forms.TextBox
        Me.lblChildrenCustomOneSubTotal = New System.Windows.Forms.Label
        Me.cboChildrenPPCustomOne = New System.Windows.Forms.ComboBox
        Me.txtChildrenCustomOneValue = New System.Windows.Forms.TextBox
        Me.txtChildrenCustomOne = New System.Windows.Forms.TextBox
        Me.lblChildrenSpacer = New System.Windows.Forms.Label
        Me.lblChildrenAllowancesSubTotal = New System.Windows.Forms.Label
        Me.txtChildrenAllowancesValue = New System.Windows.Forms.TextBox
        Me.lblChildrenAllowances = New System.Windows.Forms.Label
        Me.cboChildrenPPAllowances = New System.Windows.Forms.ComboBox
        Me.lblChildrenSportsSubTotal = New System.Windows.Forms.Label
        Me.txtChildrenSportValue = New System.Windows.Forms.TextBox
        Me.lblChildrenSport = New System.Windows.Forms.Label
        Me.cboChildrenPPSport = New System.Windows.Forms.ComboBox
        Me.lblChildrenEduFeeSubTotal = New System.Windows.Forms.Label
        Me.txtChildrenEduFeeValue = New System.Windows.Forms.TextBox
        Me.lblChildrenEduFee = New System.Windows.Forms.Label
        Me.cboCildrenPPEducationFee = New System.Windows.Forms.ComboBox
        Me.lblChildrenChildcareSubTotal = New System.Windows.Forms.Label
        Me.txtChildrenChildCareValue = New System.Windows.Forms.TextBox
        Me.lblChildrenChildcare = New System.Windows.Forms.Label
        Me.cboPPClothing = New System.Windows.Forms.ComboBox
        Me.cboPPChildCare = New System.Windows.Forms.ComboBox
        Me.btnChildrenSavedata = New System.Windows.Forms.Button
        Me.lblSubTotalsClothing = New System.Windows.Forms.Label
        Me.lblSubTotals = New System.Windows.Forms.Label
        Me.lblpaymentPeriods = New System.Windows.Forms.Label
        Me.lblValues = New System.Windows.Forms.Label
        Me.txtChildrenClothingValue = New System.Windows.Forms.TextBox
        Me.lblChildrenClothing = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.btnResetEntForm = New System.Windows.Forms.Button
        Me.cboClubsHobbiesPP = New System.Windows.Forms.ComboBox
        Me.lblClubsHobbiesSubTotal = New System.Windows.Forms.Label
        Me.txtClubsHobbiesValues = New System.Windows.Forms.TextBox
        Me.lblClubsHobbies = New System.Windows.Forms.Label
        Me.lblEnterCusOneSubTotal = New System.Windows.Forms.Label
        Me.cboEnterCusOnePP = New System.Windows.Forms.ComboBox
        Me.txtEnterCusOneValue = New System.Windows.Forms.TextBox
        Me.txtEnterCusOneName = New System.Windows.Forms.TextBox
        Me.cboSportsFitnessPP = New System.Windows.Forms.ComboBox
        Me.lblSportsFitnessSubTotal = New System.Windows.Forms.Label
        Me.txtSportsFitnessValues = New System.Windows.Forms.TextBox
        Me.lblSportsFitness = New System.Windows.Forms.Label
        Me.cboCDsDVDsPP = New System.Windows.Forms.ComboBox
        Me.lblCDsDVDsSubTotal = New System.Windows.Forms.Label
        Me.txtCDsDVDsValues = New System.Windows.Forms.TextBox
        Me.lblCDsDVDs = New System.Windows.Forms.Label
        Me.cboMoviesVideosPP = New System.Windows.Forms.ComboBox
        Me.lblMoviesVideosSubTotal = New System.Windows.Forms.Label
        Me.txtMoviesVideosValue = New System.Windows.Forms.TextBox
        Me.lblMoviesVideos = New System.Windows.Forms.Label
        Me.cboConcertsTheatersPP = New System.Windows.Forms.ComboBox
        Me.lblConcertsTheatersSubTotal = New System.Windows.Forms.Label
        Me.txtConcertsTheatersValue = New System.Windows.Forms.TextBox
        Me.lblConcertsTheaters = New System.Windows.Forms.Label
        Me.lblEnterCaptureDate = New System.Windows.Forms.Label
        Me.lblEnterCusTwoSubTotal = New System.Windows.Forms.Label
        Me.cboEnterCusTwoPP = New System.Windows.Forms.ComboBox
        Me.txtEnterCusTwoValue = New System.Windows.Forms.TextBox
        Me.txtEnterCusTwoName = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboRestaurantsBarsPP = New System.Windows.Forms.ComboBox
        Me.btnSaveEnterData = New System.Windows.Forms.Button
        Me.lblRestaurantsBarsSubTotal = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtRestaurantsBarsValue = New System.Windows.Forms.TextBox
        Me.lblRestaurantsBars = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnResetFoodForm = New System.Windows.Forms.Button
        Me.lblFoodCustOneSub = New System.Windows.Forms.Label
        Me.cmbFoodCustOnePP = New System.Windows.Forms.ComboBox
        Me.txtFoodCustOneValue = New System.Windows.Forms.TextBox
        Me.txtFoodCustNameOne = New System.Windows.Forms.TextBox
        Me.lblFoodCaptureDate = New System.Windows.Forms.Label
        Me.lblFoodCustThreeSub = New System.Windows.Forms.Label
        Me.cmbFoodCustThreePP = New System.Windows.Forms.ComboBox
        Me.txtFoodCustThreeValue = New System.Windows.Forms.TextBox
        Me.txtFoodCustNameThree = New System.Windows.Forms.TextBox
        Me.lblFoodCustTwoSub = New System.Windows.Forms.Label
        Me.cmbFoodCustTwoPP = New System.Windows.Forms.ComboBox
        Me.txtFoodCustTwoValue = New System.Windows.Forms.TextBox
        Me.txtFoodCustNameTwo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblAlcoholSub = New System.Windows.Forms.Label
        Me.txtAlcoholValue = New System.Windows.Forms.TextBox
        Me.lblAlcohol = New System.Windows.Forms.Label
        Me.cmbAlcoholPP = New System.Windows.Forms.ComboBox
        Me.lblButcherSub = New System.Windows.Forms.Label
        Me.txtButcherValue = New System.Windows.Forms.TextBox
        Me.lblButcher = New System.Windows.Forms.Label
        Me.cmbButcherPP = New System.Windows.Forms.ComboBox
        Me.lblFruitVegetablesSub = New System.Windows.Forms.Label
        Me.txtFruitVegetablesValue = New System.Windows.Forms.TextBox
        Me.lblFruitVegetables = New System.Windows.Forms.Label
        Me.cmbSupermarketPP = New System.Windows.Forms.ComboBox
        Me.cmbFruitVegetablesPP = New System.Windows.Forms.ComboBox
        Me.btnSaveFoodData = New System.Windows.Forms.Button
        Me.lblSupermarketSub = New System.Windows.Forms.Label
        Me.lblHeaderST = New System.Windows.Forms.Label
        Me.lblHeaderPP = New System.Windows.Forms.Label
        Me.lblHeaderValues = New System.Windows.Forms.Label
        Me.txtSupermarketValue = New System.Windows.Forms.TextBox
        Me.lblSupermarket = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.btnResetFinForm = New System.Windows.Forms.Button
        Me.lblFinanCustOneSub = New System.Windows.Forms.Label
        Me.cboFinanCustOnePP = New System.Windows.Forms.ComboBox
        Me.txtFinanCustOneValue = New System.Windows.Forms.TextBox
        Me.txtFinanCustOneName = New System.Windows.Forms.TextBox
        Me.lblFinancialCaptureDte = New System.Windows.Forms.Label
        Me.lblFinanCustTwoSub = New System.Windows.Forms.Label
        Me.cboFinanCustTwoPP = New System.Windows.Forms.ComboBox
        Me.txtFinanCustTwoValue = New System.Windows.Forms.TextBox
        Me.txtFinanCustTwoName = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.btnSaveFinancialData = New System.Windows.Forms.Button
        Me.cboPartnerInsurancePP = New System.Windows.Forms.ComboBox
        Me.lblPartnerInsuranceSub = New System.Windows.Forms.Label
        Me.txtPartnerInsuranceValue = New System.Windows.Forms.TextBox
        Me.lblPartnerInsuranceHead = New System.Windows.Forms.Label
        Me.cboPartnerTaxPP = New System.Windows.Forms.ComboBox
        Me.lblPartnerTaxSub = New System.Windows.Forms.Label
        Me.txtPartnerTaxValue = New System.Windows.Forms.TextBox
        Me.lblPartnertaxHead = New System.Windows.Forms.Label
        Me.cboSelfInsurancePP = New System.Windows.Forms.ComboBox
        Me.lblSelfInsuranceSub = New System.Windows.Forms.Label
        Me.txtSelfInsuranceValue = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboSelfTaxPP = New System.Windows.Forms.ComboBox
        Me.lblSelfTaxSub = New System.Windows.Forms.Label
        Me.txtSelfTaxValue = New System.Windows.Forms.TextBox
        Me.lblSelfTaxHeader = New System.Windows.Forms.Label
        Me.cboBankFeesAndChargesPP = New System.Windows.Forms.ComboBox
        Me.lblBankFeesAndChargesSub = New System.Windows.Forms.Label
        Me.txtBankFeesAndChargesValue = New System.Windows.Forms.TextBox
        Me.lblBankFeesAndChargesHead = New System.Windows.Forms.Label
        Me.cboCreditCardsPP = New System.Windows.Forms.ComboBox
        Me.lblCreditCardsSub = New System.Windows.Forms.Label
        Me.txtCreditCardsValue = New System.Windows.Forms.TextBox
        Me.lblCreditCardsHeader = New System.Windows.Forms.Label
        Me.cboPersonalLoansPP = New System.Windows.Forms.ComboBox
        Me.lblPersonalLoansSub = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblFinValueHead = New System.Windows.Forms.Label
        Me.txtPersonalLoansValue = New System.Windows.Forms.TextBox
        Me.lblPersonalLoans = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.btnResetHealthForm = New System.Windows.Forms.Button
        Me.lblHealthCaptureDate = New System.Windows.Forms.Label
        Me.lblHealthCustCatTwoSub = New System.Windows.Forms.Label
        Me.cmbHealthCustCatTwoPP = New System.Windows.Forms.ComboBox
        Me.txtHealthCustCatTwoValue = New System.Windows.Forms.TextBox
        Me.txtHealthCustCatTwoName = New System.Windows.Forms.TextBox
        Me.lblHealthCustCatOneSub = New System.Windows.Forms.Label
        Me.cmbHealthCustCatOnePP = New System.Windows.Forms.ComboBox
        Me.txtHealthCustCatOneValue = New System.Windows.Forms.TextBox
        Me.txtHealthCustCatOneName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblPharmacySub = New System.Windows.Forms.Label
        Me.txtPharmacyValue = New System.Windows.Forms.TextBox
        Me.lblPharmacy = New System.Windows.Forms.Label
        Me.cmbPharmacyPP = New System.Windows.Forms.ComboBox
        Me.lblSpecialistSub = New System.Windows.Forms.Label
        Me.txtSpecialistValue = New System.Windows.Forms.TextBox
        Me.lblSpecialist = New System.Windows.Forms.Label
        Me.cmbSpecialistPP = New System.Windows.Forms.ComboBox
        Me.lblOptometristSub = New System.Windows.Forms.Label
        Me.txtOptometristValue = New System.Windows.Forms.TextBox
        Me.lblOptometrist = New System.Windows.Forms.Label
        Me.cmbOptometristPP = New System.Windows.Forms.ComboBox
        Me.lblDentistSub = New System.Windows.Forms.Label
        Me.txtDentistValue = New System.Windows.Forms.TextBox
        Me.lblDentist = New System.Windows.Forms.Label
        Me.cmbDocPP = New System.Windows.Forms.ComboBox
        Me.cmbDentistPP = New System.Windows.Forms.ComboBox
        Me.btnSaveHealthData = New System.Windows.Forms.Button
        Me.lblDocSub = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtDocValue = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.btnResetHomeForm = New System.Windows.Forms.Button
        Me.lblSeperator = New System.Windows.Forms.Label
        Me.lblLastCaptureDate = New System.Windows.Forms.Label
        Me.btnSaveHomeData = New System.Windows.Forms.Button
        Me.cmbGardenPP = New System.Windows.Forms.ComboBox
        Me.lblGardenSub = New System.Windows.Forms.Label
        Me.txtGardenValue = New System.Windows.Forms.TextBox
        Me.lblGarden = New System.Windows.Forms.Label
        Me.cmbInsurancePP = New System.Windows.Forms.ComboBox
        Me.lblInsuranceSub = New System.Windows.Forms.Label
        Me.txtInsuranceValue = New System.Windows.Forms.TextBox
        Me.lblInsurance = New System.Windows.Forms.Label
        Me.cmbFurnitureOrAppliancesPP = New System.Windows.Forms.ComboBox
        Me.lblFurnitureOrAppliancesSub = New System.Windows.Forms.Label
        Me.txtFurnitureOrAppliancesValue = New System.Windows.Forms.TextBox
        Me.lblFurnitureOrAppliances = New System.Windows.Forms.Label
        Me.cmbRenovationsPP = New System.Windows.Forms.ComboBox
        Me.lblRenovationsSub = New System.Windows.Forms.Label
        Me.txtRenovationsValue = New System.Windows.Forms.TextBox
        Me.lblRenovations = New System.Windows.Forms.Label
        Me.cmbBodyCorpPP = New System.Windows.Forms.ComboBox
        Me.lblBodyCorpSub = New System.Windows.Forms.Label
        Me.txtBodyCorpValue = New System.Windows.Forms.TextBox
        Me.lblBodyCorp = New System.Windows.Forms.Label
        Me.cmbMobilePhonePartnerPP = New System.Windows.Forms.ComboBox
        Me.lblMobilePhonePartnerSub = New System.Windows.Forms.Label
        Me.txtMobilePhonePartnerValue = New System.Windows.Forms.TextBox
        Me.lblMobilePhonePartner = New System.Windows.Forms.Label
        Me.cmbMobilePhonePP = New System.Windows.Forms.ComboBox
        Me.lblMobilePhoneSub = New System.Windows.Forms.Label
        Me.txtMobilePhoneValue = New System.Windows.Forms.TextBox
        Me.lblMobilePhone = New System.Windows.Forms.Label
        Me.cmbHomePhonePP = New System.Windows.Forms.ComboBox
        Me.lblHomePhoneSub = New System.Windows.Forms.Label
        Me.txtHomePhoneValue = New System.Windows.Forms.TextBox
        Me.lblHomePhone = New System.Windows.Forms.Label
        Me.cmbGasPP = New System.Windows.Forms.ComboBox
        Me.lblGasSub = New System.Windows.Forms.Label
        Me.txtGasValue = New System.Windows.Forms.TextBox
        Me.lblGas = New System.Windows.Forms.Label
        Me.cmbElectricityPP = New System.Windows.Forms.ComboBox
        Me.lblElectricitySub = New System.Windows.Forms.Label
        Me.txtElectricityValue = New System.Windows.Forms.TextBox
        Me.lblElectricity = New System.Windows.Forms.Label
        Me.cmbRefusePP = New System.Windows.Forms.ComboBox
        Me.lblRefuseSub = New System.Windows.Forms.Label
        Me.txtRefuseValue = New System.Windows.Forms.TextBox
        Me.lblRefuse = New System.Windows.Forms.Label
        Me.cmbSewagePP = New System.Windows.Forms.ComboBox
        Me.lblSewageSub = New System.Windows.Forms.Label
        Me.txtSewageValue = New System.Windows.Forms.TextBox
        Me.lblSewage = New System.Windows.Forms.Label
        Me.cmbWaterPP = New System.Windows.Forms.ComboBox
        Me.lblWaterSub = New System.Windows.Forms.Label
        Me.txtWaterValue = New System.Windows.Forms.TextBox
        Me.lblWater = New System.Windows.Forms.Label
        Me.cmbCouncilRatesPP = New System.Windows.Forms.ComboBox
        Me.lblCouncilRatesSub = New System.Windows.Forms.Label
        Me.txtCouncilRatesValue = New System.Windows.Forms.TextBox
        Me.lblCouncilRates = New System.Windows.Forms.Label
        Me.cmbHomeMortgageOrRentPP = New System.Windows.Forms.ComboBox
        Me.lblHomeMortgageOrRentSub = New System.Windows.Forms.Label
        Me.lblHmSubTotalHeader = New System.Windows.Forms.Label
        Me.lblHmPPHeader = New System.Windows.Forms.Label
        Me.lblHmValueHeader = New System.Windows.Forms.Label
        Me.txtHomeMortgageOrRentValue = New System.Windows.Forms.TextBox
        Me.lblHomeMortgageOrRent = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnResetOtherForm = New System.Windows.Forms.Button
        Me.lblOtherCaptureDate = New System.Windows.Forms.Label
        Me.lblOtherCustTwoSub = New System.Windows.Forms.Label
        Me.cmbOtherCustTwoPP = New System.Windows.Forms.ComboBox
        Me.txtOtherCustTwoValue = New System.Windows.Forms.TextBox
        Me.txtOtherCustNameTwo = New System.Windows.Forms.TextBox
        Me.lblOtherCustOneSub = New System.Windows.Forms.Label
        Me.cmbOtherCustOnePP = New System.Windows.Forms.ComboBox
        Me.txtOtherCustOneValue = New System.Windows.Forms.TextBox
        Me.txtOtherCustNameOne = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblDonationsSub = New System.Windows.Forms.Label
        Me.txtDonationsValue = New System.Windows.Forms.TextBox
        Me.lblDonationsHeader = New System.Windows.Forms.Label
        Me.cmbDonationsPP = New System.Windows.Forms.ComboBox
        Me.lblGiftsSub = New System.Windows.Forms.Label
        Me.txtGiftsValue = New System.Windows.Forms.TextBox
        Me.lblGiftsHeader = New System.Windows.Forms.Label
        Me.cmbGiftsPP = New System.Windows.Forms.ComboBox
        Me.lblBooksSub = New System.Windows.Forms.Label
        Me.txtBooksValue = New System.Windows.Forms.TextBox
        Me.lblBooksHeader = New System.Windows.Forms.Label
        Me.cmbBooksPP = New System.Windows.Forms.ComboBox
        Me.lblSubscriptionsSub = New System.Windows.Forms.Label
        Me.txtSubscriptionsValue = New System.Windows.Forms.TextBox
        Me.lblSubscriptionsHeader = New System.Windows.Forms.Label
        Me.cmbPetCarePP = New System.Windows.Forms.ComboBox
        Me.cmbSubscriptionsPP = New System.Windows.Forms.ComboBox
        Me.btnSaveOtherData = New System.Windows.Forms.Button
        Me.lblPetCareSub = New System.Windows.Forms.Label
        Me.lblOtherSubHeader = New System.Windows.Forms.Label
        Me.lblOtherPPHeader = New System.Windows.Forms.Label
        Me.lblotherValueHeader = New System.Windows.Forms.Label
        Me.txtPetCareValue = New System.Windows.Forms.TextBox
        Me.lblPetCareHeader = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.btnResetPersonalForm = New System.Windows.Forms.Button
        Me.cboPartnerToiletriesCosmetics = New System.Windows.Forms.ComboBox
        Me.lblPartnerToiletriesCosmetic = New System.Windows.Forms.Label
        Me.txtPartnerToiletriesCosmetics = New System.Windows.Forms.TextBox
        Me.lblPartnerToiletriesCosmetics = New System.Windows.Forms.Label
        Me.lblCustomSubOnePers = New System.Windows.Forms.Label
        Me.cboCustomePPOnePers = New System.Windows.Forms.ComboBox
        Me.txtCustomOneValuePers = New System.Windows.Forms.TextBox
        Me.txtCustomNameOnePers = New System.Windows.Forms.TextBox
        Me.cboPartnerHairCare = New System.Windows.Forms.ComboBox
        Me.lblPartnerHairCar = New System.Windows.Forms.Label
        Me.txtPartnerHairCare = New System.Windows.Forms.TextBox
        Me.lblPartnerHairCare = New System.Windows.Forms.Label
        Me.cboPartnerClothingShoes = New System.Windows.Forms.ComboBox
        Me.lblPartnerClothingShoe = New System.Windows.Forms.Label
        Me.txtPartnerClothingShoes = New System.Windows.Forms.TextBox
        Me.lblPartnerClothingShoes = New System.Windows.Forms.Label
        Me.cboSelfToiletries = New System.Windows.Forms.ComboBox
        Me.lblSelfToiletrie = New System.Windows.Forms.Label
        Me.txtSelfToiletries = New System.Windows.Forms.TextBox
        Me.lblSelfToiletries = New System.Windows.Forms.Label
        Me.cboSelfHairCare = New System.Windows.Forms.ComboBox
        Me.lblSelfHairCar = New System.Windows.Forms.Label
        Me.txtSelfHairCare = New System.Windows.Forms.TextBox
        Me.lblSelfHairCare = New System.Windows.Forms.Label
        Me.lblPersonalCaptureDte = New System.Windows.Forms.Label
        Me.lblCustomSubTwoPers = New System.Windows.Forms.Label
        Me.cboCustomePPTwoPers = New System.Windows.Forms.ComboBox
        Me.txtCustomTwoValuePers = New System.Windows.Forms.TextBox
        Me.txtCustomNameTwoPers = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboSelfClothingShoes = New System.Windows.Forms.ComboBox
        Me.btnSavePersonalData = New System.Windows.Forms.Button
        Me.lblSelfClothingShoes = New System.Windows.Forms.Label
        Me.lblPersonalSubHead = New System.Windows.Forms.Label
        Me.lblPersonalPPHead = New System.Windows.Forms.Label
        Me.lblPersonalValueHead = New System.Windows.Forms.Label
        Me.txtSelfClothingShoes = New System.Windows.Forms.TextBox
        Me.lblClothingShoesSelf = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.btnResetTransportForm = New System.Windows.Forms.Button
        Me.cboPublicTransportPP = New System.Windows.Forms.ComboBox
        Me.lblPublicTransportSubTotal = New System.Windows.Forms.Label
        Me.txtPublicTransportValue = New System.Windows.Forms.TextBox
        Me.lblPublicTransport = New System.Windows.Forms.Label
        Me.cboRepaymentsPP = New System.Windows.Forms.ComboBox
        Me.lblRepaymentsSubTotal = New System.Windows.Forms.Label
        Me.txtRepaymentsValue = New System.Windows.Forms.TextBox
        Me.lblRepayments = New System.Windows.Forms.Label
        Me.lblTransportCatOneSubTotal = New System.Windows.Forms.Label
        Me.cboTransportCatOnePP = New System.Windows.Forms.ComboBox
        Me.txtTransportCatOneValue = New System.Windows.Forms.TextBox
        Me.txtTransportCatOneName = New System.Windows.Forms.TextBox
        Me.cboPetrolOilPP = New System.Windows.Forms.ComboBox
        Me.lblPetrolOilSubTotal = New System.Windows.Forms.Label
        Me.txtPetrolOilValue = New System.Windows.Forms.TextBox
        Me.lblPetrolOil = New System.Windows.Forms.Label
        Me.cboMaintenancePP = New System.Windows.Forms.ComboBox
        Me.lblMaintenanceSubTotal = New System.Windows.Forms.Label
        Me.txtMaintenanceValue = New System.Windows.Forms.TextBox
        Me.lblMaintenance = New System.Windows.Forms.Label
        Me.cboAssociationsPP = New System.Windows.Forms.ComboBox
        Me.lblAssociationsSubTotal = New System.Windows.Forms.Label
        Me.txtAssociationsValue = New System.Windows.Forms.TextBox
        Me.lblAssociations = New System.Windows.Forms.Label
        Me.cboInsurancesPP = New System.Windows.Forms.ComboBox
        Me.lblInsurancesSubTotal = New System.Windows.Forms.Label
        Me.txtInsurancesValue = New System.Windows.Forms.TextBox
        Me.lblInsurances = New System.Windows.Forms.Label
        Me.lblTransportLastSavedDate = New System.Windows.Forms.Label
        Me.lblTransportCatTwoSubTotal = New System.Windows.Forms.Label
        Me.cboTransportCatTwoPP = New System.Windows.Forms.ComboBox
        Me.txtTransportCatTwoValue = New System.Windows.Forms.TextBox
        Me.txtTransportCatTwoName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboRegistrationPP = New System.Windows.Forms.ComboBox
        Me.btnSaveTransportData = New System.Windows.Forms.Button
        Me.lblRegistrationSubTotal = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRegistrationValue = New System.Windows.Forms.TextBox
        Me.lblRegistration = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnReset = New System.Windows.Forms.Button
        Me.lblLastAnnualIncomeTotal = New System.Windows.Forms.Label
        Me.lblLastCombinedOverTimeSub = New System.Windows.Forms.Label
        Me.lblLastCombinedPartTimeSub = New System.Windows.Forms.Label
        Me.lblLastCombinedFullTimeSub = New System.Windows.Forms.Label
        Me.lblHeaderLastCapturedTotals = New System.Windows.Forms.Label
        Me.lblAnnualIncome = New System.Windows.Forms.Label
        Me.lblAnnualIncomeTotal = New System.Windows.Forms.Label
        Me.btnCombine = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblCombinedOverTimeSub = New System.Windows.Forms.Label
        Me.lblCombinedPartTimeSub = New System.Windows.Forms.Label
        Me.lblCombinedFullTimeSub = New System.Windows.Forms.Label
        Me.lblCombinedTotals = New System.Windows.Forms.Label
        Me.lblTabIncomeHeader = New System.Windows.Forms.Label
        Me.lblOvertimePartSub = New System.Windows.Forms.Label
        Me.lblParttimePartSub = New System.Windows.Forms.Label
        Me.lblFulltimePartSub = New System.Windows.Forms.Label
        Me.lblOvertimeSelfSub = New System.Windows.Forms.Label
        Me.lblParttimeSelfSub = New System.Windows.Forms.Label
        Me.lblFulltimeSelfSub = New System.Windows.Forms.Label
        Me.lblHeaderFrequencyPart = New System.Windows.Forms.Label
        Me.lblHeaderpartner = New System.Windows.Forms.Label
        Me.lblIncomeCaptureDate = New System.Windows.Forms.Label
        Me.btnSaveIncomeData = New System.Windows.Forms.Button
        Me.txtPartInOvertimeValue = New System.Windows.Forms.TextBox
        Me.lblHeaderOvertimePart = New System.Windows.Forms.Label
        Me.cmbFreqPartOver = New System.Windows.Forms.ComboBox
        Me.txtPartInParttimeValue = New System.Windows.Forms.TextBox
        Me.lbllblHeaderPartTimePart = New System.Windows.Forms.Label
        Me.cmbFreqPartFull = New System.Windows.Forms.ComboBox
        Me.cmbFreqPartPart = New System.Windows.Forms.ComboBox
        Me.txtPartInFullValue = New System.Windows.Forms.TextBox
        Me.lblHeaderFullTimepart = New System.Windows.Forms.Label
        Me.txtSelfInOvertimeValue = New System.Windows.Forms.TextBox
        Me.lblHeadrOvertimeSelf = New System.Windows.Forms.Label
        Me.cmbFreqSelfOver = New System.Windows.Forms.ComboBox
        Me.txtSelfInParttimeValue = New System.Windows.Forms.TextBox
        Me.lblHeaderPartTimeSelf = New System.Windows.Forms.Label
        Me.cmbFreqSelfFull = New System.Windows.Forms.ComboBox
        Me.cmbFreqSelfPart = New System.Windows.Forms.ComboBox
        Me.lblHeaderFrequency = New System.Windows.Forms.Label
        Me.lblHeaderSelf = New System.Windows.Forms.Label
        Me.txtSelfInFullValue = New System.Windows.Forms.TextBox
        Me.lblHeaderFullTimeSelf = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.btnPrint = New System.Windows.Forms.Button
        Me.lblGrandYearlyTotal = New System.Windows.Forms.Label
        Me.lblPeriodTotalAnnually = New System.Windows.Forms.Label
        Me.lblPeriodTotalSixMonthly = New System.Windows.Forms.Label
        Me.lblPeriodTotalQuarterly = New System.Windows.Forms.Label
        Me.lblPeriodTotalMonthly = New System.Windows.Forms.Label
        Me.lblPeriodTotalFortnightly = New System.Windows.Forms.Label
        Me.lblPeriodTotalWeekly = New System.Windows.Forms.Label
        Me.lblPeriodTotals = New System.Windows.Forms.Label
        Me.lblPersonalYearlyTotal = New System.Windows.Forms.Label
        Me.lblOtherYearlyTotal = New System.Windows.Forms.Label
        Me.lblTransYearlyTotal = New System.Windows.Forms.Label
        Me.lblHealthYearlyTotal = New System.Windows.Forms.Label
        Me.lblHomeYearlyTotal = New System.Windows.Forms.Label
        Me.lblFinYearlyTotal = New System.Windows.Forms.Label
        Me.lblFoodYearlyTotal = New System.Windows.Forms.Label
        Me.lblEnterYearlyTotal = New System.Windows.Forms.Label
        Me.lblChildrenYearlyTotal = New System.Windows.Forms.Label
        Me.lblYearlyTotal = New System.Windows.Forms.Label
        Me.lblPersonalAnnuallySumm = New System.Windows.Forms.Label
        Me.lblOtherAnnuallySumm = New System.Windows.Forms.Label
        Me.lblTransAnnuallySumm = New System.Windows.Forms.Label
        Me.lblHealthAnnuallySumm = New System.Windows.Forms.Label
        Me.lblHomeAnnuallySumm = New System.Windows.Forms.Label
        Me.lblFinAnnuallySumm = New System.Windows.Forms.Label
        Me.lblFoodAnnuallySumm = New System.Windows.Forms.Label
        Me.lblEnterAnnuallySumm = New System.Windows.Forms.Label
        Me.lblChildrenAnnuallySumm = New System.Windows.Forms.Label
        Me.lblPersSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblOtherSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblTransSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblHealthSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblHomeSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblFinSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblFoodSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblEnterSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblChildrenSixMonthlySumm = New System.Windows.Forms.Label
        Me.lblPersonalQuarterlySumm = New System.Windows.Forms.Label
        Me.lblOtherQuarterlySumm = New System.Windows.Forms.Label
        Me.lblTransQuarterlySumm = New System.Windows.Forms.Label
        Me.lblHealthQuarterlySumm = New System.Windows.Forms.Label
        Me.lblHomeQuarterlySumm = New System.Windows.Forms.Label
        Me.lblFinQuarterlySumm = New System.Windows.Forms.Label
        Me.lblFoodQuarterlySumm = New System.Windows.Forms.Label
        Me.lblEnterQuarterlySumm = New System.Windows.Forms.Label
        Me.lblChildrenQuarterlySumm = New System.Windows.Forms.Label
        Me.lblPersonalMonthlySumm = New System.Windows.Forms.Label
        Me.lblOtherMonthlySumm = New System.Windows.Forms.Label
        Me.lblTransMonthlySumm = New System.Windows.Forms.Label
        Me.lblHealthMonthlySumm = New System.Windows.Forms.Label
        Me.lblHomeMonthlySumm = New System.Windows.Forms.Label
        Me.lblFinMonthlySumm = New System.Windows.Forms.Label
        Me.lblFoodMonthlySumm = New System.Windows.Forms.Label
        Me.lblEnterMonthlySumm = New System.Windows.Forms.Label
        Me.lblChildrenMonthlySumm = New System.Windows.Forms.Label
        Me.lblPersonalFortnightlySumm = New System.Windows.Forms.Label
        Me.lblOtherFortnightlySumm = New System.Windows.Forms.Label
        Me.lblTransFortnightlySumm = New System.Windows.Forms.Label
        Me.lblHealthFortnightlySumm = New System.Windows.Forms.Label
        Me.lblHomeFortnightlySumm = New System.Windows.Forms.Label
        Me.lblFinFortnightlySumm = New System.Windows.Forms.Label
        Me.lblFoodFortnightlySumm = New System.Windows.Forms.Label
        Me.lblEnterFortnightlySumm = New System.Windows.Forms.Label
        Me.lblChildrenFortnightlySumm = New System.Windows.Forms.Label
        Me.lblPersonalWeeklySumm = New System.Windows.Forms.Label
        Me.lblOtherWeeklySumm = New System.Windows.Forms.Label
        Me.lblTransWeeklySumm = New System.Windows.Forms.Label
        Me.lblHealthWeeklySumm = New System.Windows.Forms.Label
        Me.lblHomeWeeklySumm = New System.Windows.Forms.Label
        Me.lblFinWeeklySumm = New System.Windows.Forms.Label
        Me.lblFoodWeeklySumm = New System.Windows.Forms.Label
        Me.lblEntertWeeklySumm = New System.Windows.Forms.Label
        Me.lblChildrenWeeklySumm = New System.Windows.Forms.Label
        Me.lblAnnually = New System.Windows.Forms.Label
        Me.lblSixMonthly = New System.Windows.Forms.Label
        Me.lblQuarterly = New System.Windows.Forms.Label
        Me.lblPersonal = New System.Windows.Forms.Label
        Me.lblOther = New System.Windows.Forms.Label
        Me.lblTransport = New System.Windows.Forms.Label
        Me.lblHealth = New System.Windows.Forms.Label
        Me.lblHome = New System.Windows.Forms.Label
        Me.lblFinancial = New System.Windows.Forms.Label
        Me.lblFood = New System.Windows.Forms.Label
        Me.lblEntertainment = New System.Windows.Forms.Label
        Me.lblMonthly = New System.Windows.Forms.Label
        Me.lblFortnightly = New System.Windows.Forms.Label
        Me.lblWeekly = New System.Windows.Forms.Label
        Me.lbChildren = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnGoOnline = New System.Windows.Forms.Button
        Me.btnCalculator = New System.Windows.Forms.Button
        Me.btnTaskBar = New System.Windows.Forms.Button
        Me.btnAbout = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblHeader = New System.Windows.Forms.Label
        Me.IconMenu = New System.Windows.Forms.ContextMenu
        Me.MenuOpen = New System.Windows.Forms.MenuItem
        Me.MenuExit = New System.Windows.Forms.MenuItem
        Me.ttSaveData = New System.Windows.Forms.ToolTip(Me.components)
        Me.ttReset = New System.Windows.Forms.ToolTip(Me.components)
        Me.ttCloseApp = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Location = New System.Drawing.Point(8, 64)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(736, 416)
        Me.TabControl1.TabIndex = 1
        Me.ttSaveData.SetToolTip(Me.TabControl1, "Save current form data")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnResetChild)
        Me.TabPage1.Controls.Add(Me.lblChildrenAnnualAllocation)
        Me.TabPage1.Controls.Add(Me.lblChildrenCustomTwoSubTotal)
        Me.TabPage1.Controls.Add(Me.cboChildrenPPCustomTwo)
        Me.TabPage1.Controls.Add(Me.txtChildrenCustomTwoValue)
        Me.TabPage1.Controls.Add(Me.txtChildrenCustomeTwo)
        Me.TabPage1.Controls.Add(Me.lblChildrenCustomOneSubTotal)
        Me.TabPage1.Controls.Add(Me.cboChildrenPPCustomOne)
        Me.TabPage1.Controls.Add(Me.txtChildrenCustomOneValue)
        Me.TabPage1.Controls.Add(Me.txtChildrenCustomOne)
        Me.TabPage1.Controls.Add(Me.lblChildrenSpacer)
        Me.TabPage1.Controls.Add(Me.lblChildrenAllowancesSubTotal)
        Me.TabPage1.Controls.Add(Me.txtChildrenAllowancesValue)
        Me.TabPage1.Controls.Add(Me.lblChildrenAllowances)
        Me.TabPage1.Controls.Add(Me.cboChildrenPPAllowances)
        Me.TabPage1.Controls.Add(Me.lblChildrenSportsSubTotal)
        Me.TabPage1.Controls.Add(Me.txtChildrenSportValue)
        Me.TabPage1.Controls.Add(Me.lblChildrenSport)
        Me.TabPage1.Controls.Add(Me.cboChildrenPPSport)
        Me.TabPage1.Controls.Add(Me.lblChildrenEduFeeSubTotal)
        Me.TabPage1.Controls.Add(Me.txtChildrenEduFeeValue)
        Me.TabPage1.Controls.Add(Me.lblChildrenEduFee)
        Me.TabPage1.Controls.Add(Me.cboCildrenPPEducationFee)
        Me.TabPage1.Controls.Add(Me.lblChildrenChildcareSubTotal)
        Me.TabPage1.Controls.Add(Me.txtChildrenChildCareValue)
        Me.TabPage1.Controls.Add(Me.lblChildrenChildcare)
        Me.TabPage1.Controls.Add(Me.cboPPClothing)
        Me.TabPage1.Controls.Add(Me.cboPPChildCare)
        Me.TabPage1.Controls.Add(Me.btnChildrenSavedata)
        Me.TabPage1.Controls.Add(Me.lblSubTotalsClothing)
        Me.TabPage1.Controls.Add(Me.lblSubTotals)
        Me.TabPage1.Controls.Add(Me.lblpaymentPeriods)
        Me.TabPage1.Controls.Add(Me.lblValues)
        Me.TabPage1.Controls.Add(Me.txtChildrenClothingValue)
        Me.TabPage1.Controls.Add(Me.lblChildrenClothing)
        Me.TabPage1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(728, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Children"
        '
        'btnResetChild
        '
        Me.btnResetChild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetChild.Location = New System.Drawing.Point(568, 344)
        Me.btnResetChild.Name = "btnResetChild"
        Me.btnResetChild.Size = New System.Drawing.Size(136, 24)
        Me.btnResetChild.TabIndex = 25
        Me.btnResetChild.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetChild, "Revert all form data to last saved data")
        '
        'lblChildrenAnnualAllocation
        '
        Me.lblChildrenAnnualAllocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenAnnualAllocation.Location = New System.Drawing.Point(192, 352)
        Me.lblChildrenAnnualAllocation.Name = "lblChildrenAnnualAllocation"
        Me.lblChildrenAnnualAllocation.Size = New System.Drawing.Size(344, 24)
        Me.lblChildrenAnnualAllocation.TabIndex = 35
        '
        'lblChildrenCustomTwoSubTotal
        '
        Me.lblChildrenCustomTwoSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenCustomTwoSubTotal.Location = New System.Drawing.Point(408, 296)
        Me.lblChildrenCustomTwoSubTotal.Name = "lblChildrenCustomTwoSubTotal"
        Me.lblChildrenCustomTwoSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenCustomTwoSubTotal.TabIndex = 23
        Me.lblChildrenCustomTwoSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChildrenPPCustomTwo
        '
        Me.cboChildrenPPCustomTwo.Location = New System.Drawing.Point(256, 296)
        Me.cboChildrenPPCustomTwo.Name = "cboChildrenPPCustomTwo"
        Me.cboChildrenPPCustomTwo.Size = New System.Drawing.Size(112, 21)
        Me.cboChildrenPPCustomTwo.TabIndex = 22
        '
        'txtChildrenCustomTwoValue
        '
        Me.txtChildrenCustomTwoValue.Location = New System.Drawing.Point(136, 296)
        Me.txtChildrenCustomTwoValue.Name = "txtChildrenCustomTwoValue"
        Me.txtChildrenCustomTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenCustomTwoValue.TabIndex = 21
        Me.txtChildrenCustomTwoValue.Text = "0"
        '
        'txtChildrenCustomeTwo
        '
        Me.txtChildrenCustomeTwo.Location = New System.Drawing.Point(16, 296)
        Me.txtChildrenCustomeTwo.MaxLength = 50
        Me.txtChildrenCustomeTwo.Name = "txtChildrenCustomeTwo"
        Me.txtChildrenCustomeTwo.Size = New System.Drawing.Size(104, 20)
        Me.txtChildrenCustomeTwo.TabIndex = 20
        Me.txtChildrenCustomeTwo.Text = ""
        '
        'lblChildrenCustomOneSubTotal
        '
        Me.lblChildrenCustomOneSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenCustomOneSubTotal.Location = New System.Drawing.Point(408, 264)
        Me.lblChildrenCustomOneSubTotal.Name = "lblChildrenCustomOneSubTotal"
        Me.lblChildrenCustomOneSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenCustomOneSubTotal.TabIndex = 19
        Me.lblChildrenCustomOneSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboChildrenPPCustomOne
        '
        Me.cboChildrenPPCustomOne.Location = New System.Drawing.Point(256, 264)
        Me.cboChildrenPPCustomOne.Name = "cboChildrenPPCustomOne"
        Me.cboChildrenPPCustomOne.Size = New System.Drawing.Size(112, 21)
        Me.cboChildrenPPCustomOne.TabIndex = 18
        '
        'txtChildrenCustomOneValue
        '
        Me.txtChildrenCustomOneValue.Location = New System.Drawing.Point(136, 264)
        Me.txtChildrenCustomOneValue.Name = "txtChildrenCustomOneValue"
        Me.txtChildrenCustomOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenCustomOneValue.TabIndex = 17
        Me.txtChildrenCustomOneValue.Text = "0"
        '
        'txtChildrenCustomOne
        '
        Me.txtChildrenCustomOne.Location = New System.Drawing.Point(16, 264)
        Me.txtChildrenCustomOne.MaxLength = 50
        Me.txtChildrenCustomOne.Name = "txtChildrenCustomOne"
        Me.txtChildrenCustomOne.Size = New System.Drawing.Size(104, 20)
        Me.txtChildrenCustomOne.TabIndex = 16
        Me.txtChildrenCustomOne.Text = ""
        '
        'lblChildrenSpacer
        '
        Me.lblChildrenSpacer.Location = New System.Drawing.Point(16, 224)
        Me.lblChildrenSpacer.Name = "lblChildrenSpacer"
        Me.lblChildrenSpacer.Size = New System.Drawing.Size(680, 16)
        Me.lblChildrenSpacer.TabIndex = 25
        Me.lblChildrenSpacer.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.lblChildrenSpacer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChildrenAllowancesSubTotal
        '
        Me.lblChildrenAllowancesSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenAllowancesSubTotal.Location = New System.Drawing.Point(408, 184)
        Me.lblChildrenAllowancesSubTotal.Name = "lblChildrenAllowancesSubTotal"
        Me.lblChildrenAllowancesSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenAllowancesSubTotal.TabIndex = 15
        Me.lblChildrenAllowancesSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildrenAllowancesValue
        '
        Me.txtChildrenAllowancesValue.Location = New System.Drawing.Point(136, 184)
        Me.txtChildrenAllowancesValue.Name = "txtChildrenAllowancesValue"
        Me.txtChildrenAllowancesValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenAllowancesValue.TabIndex = 13
        Me.txtChildrenAllowancesValue.Text = "0"
        '
        'lblChildrenAllowances
        '
        Me.lblChildrenAllowances.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenAllowances.Location = New System.Drawing.Point(16, 184)
        Me.lblChildrenAllowances.Name = "lblChildrenAllowances"
        Me.lblChildrenAllowances.Size = New System.Drawing.Size(112, 16)
        Me.lblChildrenAllowances.TabIndex = 22
        Me.lblChildrenAllowances.Text = "Allowances"
        '
        'cboChildrenPPAllowances
        '
        Me.cboChildrenPPAllowances.Location = New System.Drawing.Point(256, 184)
        Me.cboChildrenPPAllowances.Name = "cboChildrenPPAllowances"
        Me.cboChildrenPPAllowances.Size = New System.Drawing.Size(112, 21)
        Me.cboChildrenPPAllowances.TabIndex = 14
        '
        'lblChildrenSportsSubTotal
        '
        Me.lblChildrenSportsSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenSportsSubTotal.Location = New System.Drawing.Point(408, 152)
        Me.lblChildrenSportsSubTotal.Name = "lblChildrenSportsSubTotal"
        Me.lblChildrenSportsSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenSportsSubTotal.TabIndex = 12
        Me.lblChildrenSportsSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildrenSportValue
        '
        Me.txtChildrenSportValue.Location = New System.Drawing.Point(136, 152)
        Me.txtChildrenSportValue.Name = "txtChildrenSportValue"
        Me.txtChildrenSportValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenSportValue.TabIndex = 10
        Me.txtChildrenSportValue.Text = "0"
        '
        'lblChildrenSport
        '
        Me.lblChildrenSport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenSport.Location = New System.Drawing.Point(16, 152)
        Me.lblChildrenSport.Name = "lblChildrenSport"
        Me.lblChildrenSport.Size = New System.Drawing.Size(112, 16)
        Me.lblChildrenSport.TabIndex = 18
        Me.lblChildrenSport.Text = "Sports"
        '
        'cboChildrenPPSport
        '
        Me.cboChildrenPPSport.Location = New System.Drawing.Point(256, 152)
        Me.cboChildrenPPSport.Name = "cboChildrenPPSport"
        Me.cboChildrenPPSport.Size = New System.Drawing.Size(112, 21)
        Me.cboChildrenPPSport.TabIndex = 11
        '
        'lblChildrenEduFeeSubTotal
        '
        Me.lblChildrenEduFeeSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenEduFeeSubTotal.Location = New System.Drawing.Point(408, 120)
        Me.lblChildrenEduFeeSubTotal.Name = "lblChildrenEduFeeSubTotal"
        Me.lblChildrenEduFeeSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenEduFeeSubTotal.TabIndex = 9
        Me.lblChildrenEduFeeSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildrenEduFeeValue
        '
        Me.txtChildrenEduFeeValue.Location = New System.Drawing.Point(136, 120)
        Me.txtChildrenEduFeeValue.Name = "txtChildrenEduFeeValue"
        Me.txtChildrenEduFeeValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenEduFeeValue.TabIndex = 7
        Me.txtChildrenEduFeeValue.Text = "0"
        '
        'lblChildrenEduFee
        '
        Me.lblChildrenEduFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenEduFee.Location = New System.Drawing.Point(16, 120)
        Me.lblChildrenEduFee.Name = "lblChildrenEduFee"
        Me.lblChildrenEduFee.Size = New System.Drawing.Size(112, 16)
        Me.lblChildrenEduFee.TabIndex = 14
        Me.lblChildrenEduFee.Text = "Education fees"
        '
        'cboCildrenPPEducationFee
        '
        Me.cboCildrenPPEducationFee.Location = New System.Drawing.Point(256, 120)
        Me.cboCildrenPPEducationFee.Name = "cboCildrenPPEducationFee"
        Me.cboCildrenPPEducationFee.Size = New System.Drawing.Size(112, 21)
        Me.cboCildrenPPEducationFee.TabIndex = 8
        '
        'lblChildrenChildcareSubTotal
        '
        Me.lblChildrenChildcareSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenChildcareSubTotal.Location = New System.Drawing.Point(408, 88)
        Me.lblChildrenChildcareSubTotal.Name = "lblChildrenChildcareSubTotal"
        Me.lblChildrenChildcareSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenChildcareSubTotal.TabIndex = 6
        Me.lblChildrenChildcareSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChildrenChildCareValue
        '
        Me.txtChildrenChildCareValue.Location = New System.Drawing.Point(136, 88)
        Me.txtChildrenChildCareValue.Name = "txtChildrenChildCareValue"
        Me.txtChildrenChildCareValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenChildCareValue.TabIndex = 4
        Me.txtChildrenChildCareValue.Text = "0"
        '
        'lblChildrenChildcare
        '
        Me.lblChildrenChildcare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenChildcare.Location = New System.Drawing.Point(16, 88)
        Me.lblChildrenChildcare.Name = "lblChildrenChildcare"
        Me.lblChildrenChildcare.Size = New System.Drawing.Size(112, 16)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

#End Region


End Class
