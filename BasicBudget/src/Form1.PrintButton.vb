' Gathers the budget form's current totals and every per-item entry into one Hashtable of display
' strings, then passes it to a Print form shown modally. The handler only reads the Text of
' labels, text boxes and combo boxes, so values move as shown on screen and are neither parsed nor
' checked here. Control runs in a fixed order: build the whole table, create Print, hand over the
' table with GetIncomingData, set the window style, show it with ShowDialog, and dispose it once
' it closes. The string keys are literals and form the only link between these controls and
' whatever reads the table, so a key must stay unchanged when a control is renamed.
Imports Microsoft.Win32
Imports DataAccessLayer
Imports System.Data.SqlClient
Imports System.Security.Permissions


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Print"
''' <summary>
''' Runs on the print button's click. It builds a fresh table on each click, so the printout always
''' reflects the form as it is at that moment; nothing from an earlier click is kept.
''' </summary>
Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

    ' Declared first but assigned only after the table is fully built, so the Print form never
    ' exists with partial data.
    Dim PrintIt As Print
    ' Untyped Hashtable: keys are String literals and values are the controls' Text strings. Add
    ' throws ArgumentException on a duplicate key, so any new entry needs a key not already used
    ' in this method. Lookups through the default comparer are case-sensitive, so
    ' "ChildrenClothingValue" and "childrenClothingValue" would be two different keys.
    Dim data As New Hashtable()
    ' Summary block: each category adds seven entries, six per-period summary labels and one
    ' yearly total label. Nine category groups plus the grand row give 10 × 7 = 70 entries before
    ' any per-item data.
    data.Add("childrenWeeklyGrandTotal", lblChildrenWeeklySumm.Text)
    data.Add("childrenFortnightlyGrandTotal", lblChildrenFortnightlySumm.Text)
    data.Add("childrenMonthlyGrandTotal", lblChildrenMonthlySumm.Text)
    data.Add("childrenQuarterlyGrandTotal", lblChildrenQuarterlySumm.Text)
    data.Add("childrenSixMonthlyGrandTotal", lblChildrenSixMonthlySumm.Text)
    data.Add("childrenAnnuallyGrandTotal", lblChildrenAnnuallySumm.Text)
    ' The yearly total comes from a separate label, not from the annual summary label above it, so
    ' both keys exist and each carries its own label's text.
    data.Add("childrenYearlyTotal", lblChildrenYearlyTotal.Text)
    data.Add("otherWeeklyGrandTotal", lblOtherWeeklySumm.Text)
    data.Add("otherFortnightlyGrandTotal", lblOtherFortnightlySumm.Text)
    data.Add("otherMonthlyGrandTotal", lblOtherMonthlySumm.Text)
    data.Add("otherQuarterlyGrandTotal", lblOtherQuarterlySumm.Text)
    data.Add("otherSixMonthlyGrandTotal", lblOtherSixMonthlySumm.Text)
    data.Add("otherAnnuallyGrandTotal", lblOtherAnnuallySumm.Text)
    data.Add("otherYearlyTotal", lblOtherYearlyTotal.Text)
    data.Add("homeWeeklyGrandTotal", lblHomeWeeklySumm.Text)
    data.Add("homeFortnightlyGrandTotal", lblHomeFortnightlySumm.Text)
    data.Add("homeMonthlyGrandTotal", lblHomeMonthlySumm.Text)
    data.Add("homeQuarterlyGrandTotal", lblHomeQuarterlySumm.Text)
    data.Add("homeSixMonthlyGrandTotal", lblHomeSixMonthlySumm.Text)
    data.Add("homeAnnuallyGrandTotal", lblHomeAnnuallySumm.Text)
    data.Add("homeYearlyTotal", lblHomeYearlyTotal.Text)


    ' Same seven-entry pattern for the fin group. The blank lines above don't change the order or
    ' contents of the table, since a Hashtable doesn't keep insertion order.
    data.Add("finWeeklyGrandTotal", lblFinWeeklySumm.Text)
    data.Add("finFortnightlyGrandTotal", lblFinFortnightlySumm.Text)
    data.Add("finMonthlyGrandTotal", lblFinMonthlySumm.Text)
    data.Add("finQuarterlyGrandTotal", lblFinQuarterlySumm.Text)
    data.Add("finSixMonthlyGrandTotal", lblFinSixMonthlySumm.Text)
    data.Add("finAnnuallyGrandTotal", lblFinAnnuallySumm.Text)
    data.Add("finYearlyTotal", lblFinYearlyTotal.Text)

    ' The weekly label here is lblEntertWeeklySumm while the rest of the group uses lblEnter…; the
    ' key still follows the enter… pattern because keys and control names are independent strings.
    data.Add("enterWeeklyGrandTotal", lblEntertWeeklySumm.Text)
    data.Add("enterFortnightlyGrandTotal", lblEnterFortnightlySumm.Text)
    data.Add("enterMonthlyGrandTotal", lblEnterMonthlySumm.Text)
    data.Add("enterQuarterlyGrandTotal", lblEnterQuarterlySumm.Text)
    data.Add("enterSixMonthlyGrandTotal", lblEnterSixMonthlySumm.Text)
    data.Add("enterAnnuallyGrandTotal", lblEnterAnnuallySumm.Text)
    data.Add("enterYearlyTotal", lblEnterYearlyTotal.Text)

    ' The six-monthly entry reads lblPersSixMonthlySumm while its neighbours read lblPersonal…
    ' labels; all seven still sit under the pers… key prefix.
    data.Add("persWeeklyGrandTotal", lblPersonalWeeklySumm.Text)
    data.Add("persFortnightlyGrandTotal", lblPersonalFortnightlySumm.Text)
    data.Add("persMonthlyGrandTotal", lblPersonalMonthlySumm.Text)
    data.Add("persQuarterlyGrandTotal", lblPersonalQuarterlySumm.Text)
    data.Add("persSixMonthlyGrandTotal", lblPersSixMonthlySumm.Text)
    data.Add("persAnnuallyGrandTotal", lblPersonalAnnuallySumm.Text)
    data.Add("persYearlyTotal", lblPersonalYearlyTotal.Text)

    ' Trans group, same seven-key layout as the groups above.
    data.Add("transWeeklyGrandTotal", lblTransWeeklySumm.Text)
    data.Add("transFortnightlyGrandTotal", lblTransFortnightlySumm.Text)
    data.Add("transMonthlyGrandTotal", lblTransMonthlySumm.Text)
    data.Add("transQuarterlyGrandTotal", lblTransQuarterlySumm.Text)
    data.Add("transSixMonthlyGrandTotal", lblTransSixMonthlySumm.Text)
    data.Add("transAnnuallyGrandTotal", lblTransAnnuallySumm.Text)
    data.Add("transYearlyTotal", lblTransYearlyTotal.Text)

    ' Health group, same seven-key layout.
    data.Add("healthWeeklyGrandTotal", lblHealthWeeklySumm.Text)
    data.Add("healthFortnightlyGrandTotal", lblHealthFortnightlySumm.Text)
    data.Add("healthMonthlyGrandTotal", lblHealthMonthlySumm.Text)
    data.Add("healthQuarterlyGrandTotal", lblHealthQuarterlySumm.Text)
    data.Add("healthSixMonthlyGrandTotal", lblHealthSixMonthlySumm.Text)
    data.Add("healthAnnuallyGrandTotal", lblHealthAnnuallySumm.Text)
    data.Add("healthYearlyTotal", lblHealthYearlyTotal.Text)

    ' Food group; this completes the nine category groups.
    data.Add("foodWeeklyGrandTotal", lblFoodWeeklySumm.Text)
    data.Add("foodFortnightlyGrandTotal", lblFoodFortnightlySumm.Text)
    data.Add("foodMonthlyGrandTotal", lblFoodMonthlySumm.Text)
    data.Add("foodQuarterlyGrandTotal", lblFoodQuarterlySumm.Text)
    data.Add("foodSixMonthlyGrandTotal", lblFoodSixMonthlySumm.Text)
    data.Add("foodAnnuallyGrandTotal", lblFoodAnnuallySumm.Text)
    data.Add("foodYearlyTotal", lblFoodYearlyTotal.Text)


    ' Grand row: the six period totals come from lblPeriodTotal… labels and the yearly figure from
    ' lblGrandYearlyTotal, again under grand… keys, not the …GrandTotal form used per category.
    data.Add("grandWeeklyTotal", lblPeriodTotalWeekly.Text)
    data.Add("grandFortnightlyTotal", lblPeriodTotalFortnightly.Text)
    data.Add("grandMonthlyTotal", lblPeriodTotalMonthly.Text)
    data.Add("grandQuarterlyTotal", lblPeriodTotalQuarterly.Text)
    data.Add("grandSixMonthlyTotal", lblPeriodTotalSixMonthly.Text)
    data.Add("grandAnnuallyTotal", lblPeriodTotalAnnually.Text)
    data.Add("grandYearlyTotal", lblGrandYearlyTotal.Text)

    'CHILDREN
    data.Add("ChildrenClothingValue", txtChildrenClothingValue.Text)
    ' Per-item entries come in threes: the typed amount, the period text from the combo box, and
    ' the computed subtotal label. If the user types 50, the key holds the string "50". A
    ' non-numeric entry passes through unchanged, because no conversion happens here.
    data.Add("ChildrenClothingPP", cboPPClothing.Text)
    ' The subtotal is whatever the label currently shows; this method doesn't recompute it, so it
    ' reflects the last calculation the form ran.
    data.Add("ChildrenClothingSub", lblSubTotalsClothing.Text)

    data.Add("ChildrenChildCareValue", txtChildrenChildCareValue.Text)
    data.Add("ChildrenChildCarePP", cboPPChildCare.Text)
    data.Add("ChildrenChildCareSub", lblChildrenChildcareSubTotal.Text)

    data.Add("ChildrenEduFeeValue", txtChildrenEduFeeValue.Text)
    data.Add("ChildrenEduFeePP", cboCildrenPPEducationFee.Text)
    data.Add("ChildrenEduFeeSub", lblChildrenEduFeeSubTotal.Text)

    data.Add("ChildrenSportValue", txtChildrenSportValue.Text)
    data.Add("ChildrenSportPP", cboChildrenPPSport.Text)
    data.Add("ChildrenSportSub", lblChildrenSportsSubTotal.Text)

    data.Add("ChildrenAllowancesValue", txtChildrenAllowancesValue.Text)
    data.Add("ChildrenAllowancesPP", cboChildrenPPAllowances.Text)
    data.Add("ChildrenAllowancesSub", lblChildrenAllowancesSubTotal.Text)

    ' Custom lines add a fourth entry holding the user's own name for the line, ahead of the
    ' value, period and subtotal.
    data.Add("ChildrenCustomOneName", txtChildrenCustomOne.Text)
    data.Add("ChildrenCustomOneValue", txtChildrenCustomOneValue.Text)
    data.Add("ChildrenCustomOnePP", cboChildrenPPCustomOne.Text)
    data.Add("ChildrenCustomOneSub", lblChildrenCustomOneSubTotal.Text)

    ' The keys use the CustomeTwo spelling while the value, combo and label controls use
    ' CustomTwo; anything reading the table must use the key spelling exactly as written here.
    data.Add("ChildrenCustomeTwoName", txtChildrenCustomeTwo.Text)
    data.Add("ChildrenCustomeTwoValue", txtChildrenCustomTwoValue.Text)
    data.Add("ChildrenCustomeTwoPP", cboChildrenPPCustomTwo.Text)
    data.Add("ChildrenCustomeTwoSub", lblChildrenCustomTwoSubTotal.Text)

    ' From here on most keys equal the control's own name, instead of the Children-prefixed names
    ' used above. Renaming a control in the designer won't update these literals, so the key must
    ' be kept when that happens.
    data.Add("txtRestaurantsBarsValue", txtRestaurantsBarsValue.Text)
    data.Add("cboRestaurantsBarsPP", cboRestaurantsBarsPP.Text)
    data.Add("lblRestaurantsBarsSubTotal", lblRestaurantsBarsSubTotal.Text)

    data.Add("txtConcertsTheatersValue", txtConcertsTheatersValue.Text)
    data.Add("cboConcertsTheatersPP", cboConcertsTheatersPP.Text)
    data.Add("lblConcertsTheatersSubTotal", lblConcertsTheatersSubTotal.Text)

    data.Add("txtMoviesVideosValue", txtMoviesVideosValue.Text)
    data.Add("cboMoviesVideosPP", cboMoviesVideosPP.Text)
    data.Add("lblMoviesVideosSubTotal", lblMoviesVideosSubTotal.Text)

    ' The key ends in "Values" (plural), matching the text box name txtCDsDVDsValues, unlike the
    ' singular "Value" used elsewhere.
    data.Add("txtCDsDVDsValues", txtCDsDVDsValues.Text)
    data.Add("cboCDsDVDsPP", cboCDsDVDsPP.Text)
    data.Add("lblCDsDVDsSubTotal", lblCDsDVDsSubTotal.Text)


    ' Sports and clubs follow the same three-entry pattern, and their keys also use the plural
    ' "Values".
    data.Add("txtSportsFitnessValues", txtSportsFitnessValues.Text)
    data.Add("cboSportsFitnessPP", cboSportsFitnessPP.Text)
    data.Add("lblSportsFitnessSubTotal", lblSportsFitnessSubTotal.Text)

    data.Add("txtClubsHobbiesValues", txtClubsHobbiesValues.Text)
    data.Add("cboClubsHobbiesPP", cboClubsHobbiesPP.Text)
    data.Add("lblClubsHobbiesSubTotal", lblClubsHobbiesSubTotal.Text)

    ' Entertainment custom lines: name, value, combo period and subtotal label, each keyed by its
    ' control name.
    data.Add("txtEnterCusOneName", txtEnterCusOneName.Text)
    data.Add("txtEnterCusOneValue", txtEnterCusOneValue.Text)
    data.Add("cboEnterCusOnePP", cboEnterCusOnePP.Text)
    data.Add("lblEnterCusOneSubTotal", lblEnterCusOneSubTotal.Text)

    data.Add("txtEnterCusTwoName", txtEnterCusTwoName.Text)
    data.Add("txtEnterCusTwoValue", txtEnterCusTwoValue.Text)
    data.Add("cboEnterCusTwoPP", cboEnterCusTwoPP.Text)
    data.Add("lblEnterCusTwoSubTotal", lblEnterCusTwoSubTotal.Text)

    ' Loan, card and fee entries use "Sub" rather than "SubTotal" in their label and key names;
    ' the key always copies the control name as written.
    data.Add("txtPersonalLoansValue", txtPersonalLoansValue.Text)
    data.Add("cboPersonalLoansPP", cboPersonalLoansPP.Text)
    data.Add("lblPersonalLoansSub", lblPersonalLoansSub.Text)

    data.Add("txtCreditCardsValue", txtCreditCardsValue.Text)
    data.Add("cboCreditCardsPP", cboCreditCardsPP.Text)
    data.Add("lblCreditCardsSub", lblCreditCardsSub.Text)

    data.Add("txtBankFeesAndChargesValue", txtBankFeesAndChargesValue.Text)
    data.Add("cboBankFeesAndChargesPP", cboBankFeesAndChargesPP.Text)
    data.Add("lblBankFeesAndChargesSub", lblBankFeesAndChargesSub.Text)

    ' Self and partner tax and insurance get separate triples, so each person's figures stay
    ' separate in the table.
    data.Add("txtSelfTaxValue", txtSelfTaxValue.Text)
    data.Add("cboSelfTaxPP", cboSelfTaxPP.Text)
    data.Add("lblSelfTaxSub", lblSelfTaxSub.Text)

    data.Add("txtSelfInsuranceValue", txtSelfInsuranceValue.Text)
    data.Add("cboSelfInsurancePP", cboSelfInsurancePP.Text)
    data.Add("lblSelfInsuranceSub", lblSelfInsuranceSub.Text)

    data.Add("txtPartnerTaxValue", txtPartnerTaxValue.Text)
    data.Add("cboPartnerTaxPP", cboPartnerTaxPP.Text)
    data.Add("lblPartnerTaxSub", lblPartnerTaxSub.Text)

    data.Add("txtPartnerInsuranceValue", txtPartnerInsuranceValue.Text)
    data.Add("cboPartnerInsurancePP", cboPartnerInsurancePP.Text)
    data.Add("lblPartnerInsuranceSub", lblPartnerInsuranceSub.Text)

    ' Two custom lines under the Finan… prefix, each with four entries, the first holding the
    ' user-supplied name.
    data.Add("txtFinanCustOneName", txtFinanCustOneName.Text)
    data.Add("txtFinanCustOneValue", txtFinanCustOneValue.Text)
    data.Add("cboFinanCustOnePP", cboFinanCustOnePP.Text)
    data.Add("lblFinanCustOneSub", lblFinanCustOneSub.Text)

    data.Add("txtFinanCustTwoName", txtFinanCustTwoName.Text)
    data.Add("txtFinanCustTwoValue", txtFinanCustTwoValue.Text)
    data.Add("cboFinanCustTwoPP", cboFinanCustTwoPP.Text)
    data.Add("lblFinanCustTwoSub", lblFinanCustTwoSub.Text)

    'FOOD
    data.Add("txtSupermarketValue", txtSupermarketValue.Text)
    ' The combo boxes in this section and the next use the cmb prefix instead of cbo. The key
    ' still copies the control name, so this section's keys begin with cmb.
    data.Add("cmbSupermarketPP", cmbSupermarketPP.Text)
    data.Add("lblSupermarketSub", lblSupermarketSub.Text)

    data.Add("txtFruitVegetablesValue", txtFruitVegetablesValue.Text)
    data.Add("cmbFruitVegetablesPP", cmbFruitVegetablesPP.Text)
    data.Add("lblFruitVegetablesSub", lblFruitVegetablesSub.Text)

    data.Add("txtButcherValue", txtButcherValue.Text)
    data.Add("cmbButcherPP", cmbButcherPP.Text)
    data.Add("lblButcherSub", lblButcherSub.Text)

    data.Add("txtAlcoholValue", txtAlcoholValue.Text)
    data.Add("cmbAlcoholPP", cmbAlcoholPP.Text)
    data.Add("lblAlcoholSub", lblAlcoholSub.Text)

    ' For food custom lines the Name part sits before the number in the control name
    ' (txtFoodCustNameOne), but the value control puts it after (txtFoodCustOneValue); both are
    ' copied as they stand.
    data.Add("txtFoodCustNameOne", txtFoodCustNameOne.Text)
    data.Add("txtFoodCustOneValue", txtFoodCustOneValue.Text)
    data.Add("cmbFoodCustOnePP", cmbFoodCustOnePP.Text)
    data.Add("lblFoodCustOneSub", lblFoodCustOneSub.Text)

    data.Add("txtFoodCustNameTwo", txtFoodCustNameTwo.Text)
    data.Add("txtFoodCustTwoValue", txtFoodCustTwoValue.Text)
    data.Add("cmbFoodCustTwoPP", cmbFoodCustTwoPP.Text)
    data.Add("lblFoodCustTwoSub", lblFoodCustTwoSub.Text)

    ' The food section has three custom lines where other sections have two, so it contributes
    ' twelve custom entries.
    data.Add("txtFoodCustNameThree", txtFoodCustNameThree.Text)
    data.Add("txtFoodCustThreeValue", txtFoodCustThreeValue.Text)
    data.Add("cmbFoodCustThreePP", cmbFoodCustThreePP.Text)
    data.Add("lblFoodCustThreeSub", lblFoodCustThreeSub.Text)

    'HOME

    data.Add("txtHomeMortgageOrRentValue", txtHomeMortgageOrRentValue.Text)
    ' Home section: every line is a value/cmb…PP/…Sub triple, keyed by control name.
    data.Add("cmbHomeMortgageOrRentPP", cmbHomeMortgageOrRentPP.Text)
    data.Add("lblHomeMortgageOrRentSub", lblHomeMortgageOrRentSub.Text)

    data.Add("txtCouncilRatesValue", txtCouncilRatesValue.Text)
    data.Add("cmbCouncilRatesPP", cmbCouncilRatesPP.Text)
    data.Add("lblCouncilRatesSub", lblCouncilRatesSub.Text)

    data.Add("txtWaterValue", txtWaterValue.Text)
    data.Add("cmbWaterPP", cmbWaterPP.Text)
    data.Add("lblWaterSub", lblWaterSub.Text)

    data.Add("txtSewageValue", txtSewageValue.Text)
    data.Add("cmbSewagePP", cmbSewagePP.Text)
    data.Add("lblSewageSub", lblSewageSub.Text)

    data.Add("txtRefuseValue", txtRefuseValue.Text)
    data.Add("cmbRefusePP", cmbRefusePP.Text)
    data.Add("lblRefuseSub", lblRefuseSub.Text)

    data.Add("txtElectricityValue", txtElectricityValue.Text)
    data.Add("cmbElectricityPP", cmbElectricityPP.Text)
    data.Add("lblElectricitySub", lblElectricitySub.Text)

    data.Add("txtGasValue", txtGasValue.Text)
    data.Add("cmbGasPP", cmbGasPP.Text)
    data.Add("lblGasSub", lblGasSub.Text)

    data.Add("txtHomePhoneValue", txtHomePhoneValue.Text)
    data.Add("cmbHomePhonePP", cmbHomePhonePP.Text)
    data.Add("lblHomePhoneSub", lblHomePhoneSub.Text)

    data.Add("txtMobilePhoneValue", txtMobilePhoneValue.Text)
    data.Add("cmbMobilePhonePP", cmbMobilePhonePP.Text)
    data.Add("lblMobilePhoneSub", lblMobilePhoneSub.Text)

    data.Add("txtMobilePhonePartnerValue", txtMobilePhonePartnerValue.Text)
    data.Add("cmbMobilePhonePartnerPP", cmbMobilePhonePartnerPP.Text)
    data.Add("lblMobilePhonePartnerSub", lblMobilePhonePartnerSub.Text)

    data.Add("txtBodyCorpValue", txtBodyCorpValue.Text)
    data.Add("cmbBodyCorpPP", cmbBodyCorpPP.Text)
    data.Add("lblBodyCorpSub", lblBodyCorpSub.Text)

    data.Add("txtRenovationsValue", txtRenovationsValue.Text)
    data.Add("cmbRenovationsPP", cmbRenovationsPP.Text)
    data.Add("lblRenovationsSub", lblRenovationsSub.Text)

    data.Add("txtFurnitureOrAppliancesValue", txtFurnitureOrAppliancesValue.Text)
    data.Add("cmbFurnitureOrAppliancesPP", cmbFurnitureOrAppliancesPP.Text)
    data.Add("lblFurnitureOrAppliancesSub", lblFurnitureOrAppliancesSub.Text)

    data.Add("txtInsuranceValue", txtInsuranceValue.Text)
    data.Add("cmbInsurancePP", cmbInsurancePP.Text)
    data.Add("lblInsuranceSub", lblInsuranceSub.Text)

    data.Add("txtGardenValue", txtGardenValue.Text)
    data.Add("cmbGardenPP", cmbGardenPP.Text)
    data.Add("lblGardenSub", lblGardenSub.Text)

    'HEALTH
    data.Add("txtDocValue", txtDocValue.Text)
    ' Health section; the keys continue under the same naming, and lines after the pharmacy entry
    ' keep the same triple shape.
    data.Add("cmbDocPP", cmbDocPP.Text)
    data.Add("lblDocSub", lblDocSub.Text)

    data.Add("txtDentistValue", txtDentistValue.Text)
    data.Add("cmbDentistPP", cmbDentistPP.Text)
    data.Add("lblDentistSub", lblDentistSub.Text)

    data.Add("txtOptometristValue", txtOptometristValue.Text)
    data.Add("cmbOptometristPP", cmbOptometristPP.Text)
    data.Add("lblOptometristSub", lblOptometristSub.Text)

    data.Add("txtSpecialistValue", txtSpecialistValue.Text)
    data.Add("cmbSpecialistPP", cmbSpecialistPP.Text)
    data.Add("lblSpecialistSub", lblSpecialistSub.Text)

    data.Add("txtPharmacyValue", txtPharmacyValue.Text)
    data.Add("cmbPharmacyPP", cmbPharmacyPP.Text)
    data.Add("lblPharmacySub", lblPharmacySub.Text)

    ' Health custom lines use the CustCat naming and, like the other custom lines, carry a name
    ' entry first.
    data.Add("txtHealthCustCatOneName", txtHealthCustCatOneName.Text)
    data.Add("txtHealthCustCatOneValue", txtHealthCustCatOneValue.Text)
    data.Add("cmbHealthCustCatOnePP", cmbHealthCustCatOnePP.Text)
    data.Add("lblHealthCustCatOneSub", lblHealthCustCatOneSub.Text)

    data.Add("txtHealthCustCatTwoName", txtHealthCustCatTwoName.Text)
    data.Add("txtHealthCustCatTwoValue", txtHealthCustCatTwoValue.Text)
    data.Add("cmbHealthCustCatTwoPP", cmbHealthCustCatTwoPP.Text)
    data.Add("lblHealthCustCatTwoSub", lblHealthCustCatTwoSub.Text)

    ' These triples follow the health custom lines in the method; the table itself carries no
    ' section marker, so grouping is only by key names.
    data.Add("txtPetCareValue", txtPetCareValue.Text)
    data.Add("cmbPetCarePP", cmbPetCarePP.Text)
    data.Add("lblPetCareSub", lblPetCareSub.Text)

    data.Add("txtSubscriptionsValue", txtSubscriptionsValue.Text)
    data.Add("cmbSubscriptionsPP", cmbSubscriptionsPP.Text)
    data.Add("lblSubscriptionsSub", lblSubscriptionsSub.Text)

    data.Add("txtBooksValue", txtBooksValue.Text)
    data.Add("cmbBooksPP", cmbBooksPP.Text)
    data.Add("lblBooksSub", lblBooksSub.Text)

    data.Add("txtGiftsValue", txtGiftsValue.Text)
    data.Add("cmbGiftsPP", cmbGiftsPP.Text)
    data.Add("lblGiftsSub", lblGiftsSub.Text)

    data.Add("txtDonationsValue", txtDonationsValue.Text)
    data.Add("cmbDonationsPP", cmbDonationsPP.Text)
    data.Add("lblDonationsSub", lblDonationsSub.Text)

    ' Other custom lines, four entries each, matching the food custom naming pattern (NameOne then
    ' OneValue).
    data.Add("txtOtherCustNameOne", txtOtherCustNameOne.Text)
    data.Add("txtOtherCustOneValue", txtOtherCustOneValue.Text)
    data.Add("cmbOtherCustOnePP", cmbOtherCustOnePP.Text)
    data.Add("lblOtherCustOneSub", lblOtherCustOneSub.Text)

    data.Add("txtOtherCustNameTwo", txtOtherCustNameTwo.Text)
    data.Add("txtOtherCustTwoValue", txtOtherCustTwoValue.Text)
    data.Add("cmbOtherCustTwoPP", cmbOtherCustTwoPP.Text)
    data.Add("lblOtherCustTwoSub", lblOtherCustTwoSub.Text)

    'PERSONAL
    data.Add("txtSelfClothingShoes", txtSelfClothingShoes.Text)
    ' Personal section keys are the bare control names with no Value, PP or Sub suffix, so here
    ' the text box, combo and label names alone tell the three apart.
    data.Add("cboSelfClothingShoes", cboSelfClothingShoes.Text)
    data.Add("lblSelfClothingShoes", lblSelfClothingShoes.Text)

    data.Add("txtSelfHairCare", txtSelfHairCare.Text)
    data.Add("cboSelfHairCare", cboSelfHairCare.Text)
    ' The label and key use the spelling lblSelfHairCar; a reader of the table must use this exact
    ' string.
    data.Add("lblSelfHairCar", lblSelfHairCar.Text)

    data.Add("txtSelfToiletries", txtSelfToiletries.Text)
    data.Add("cboSelfToiletries", cboSelfToiletries.Text)
    data.Add("lblSelfToiletrie", lblSelfToiletrie.Text)

    data.Add("txtPartnerClothingShoes", txtPartnerClothingShoes.Text)
    data.Add("cboPartnerClothingShoes", cboPartnerClothingShoes.Text)
    ' The partner label keys also drop a trailing letter (lblPartnerClothingShoe) and must be
    ' matched as written.
    data.Add("lblPartnerClothingShoe", lblPartnerClothingShoe.Text)

    data.Add("txtPartnerHairCare", txtPartnerHairCare.Text)
    data.Add("cboPartnerHairCare", cboPartnerHairCare.Text)
    data.Add("lblPartnerHairCar", lblPartnerHairCar.Text)

    data.Add("txtPartnerToiletriesCosmetics", txtPartnerToiletriesCosmetics.Text)
    data.Add("cboPartnerToiletriesCosmetics", cboPartnerToiletriesCosmetics.Text)
    data.Add("lblPartnerToiletriesCosmetic", lblPartnerToiletriesCosmetic.Text)

    ' Personal custom lines use the cboCustomePP… combo names; the four entries are name, value,
    ' period and subtotal as in other sections.
    data.Add("txtCustomNameOnePers", txtCustomNameOnePers.Text)
    data.Add("txtCustomOneValuePers", txtCustomOneValuePers.Text)
    data.Add("cboCustomePPOnePers", cboCustomePPOnePers.Text)
    data.Add("lblCustomSubOnePers", lblCustomSubOnePers.Text)

    data.Add("txtCustomNameTwoPers", txtCustomNameTwoPers.Text)
    data.Add("txtCustomTwoValuePers", txtCustomTwoValuePers.Text)
    data.Add("cboCustomePPTwoPers", cboCustomePPTwoPers.Text)
    data.Add("lblCustomSubTwoPers", lblCustomSubTwoPers.Text)

    'TRANSPORT
    data.Add("txtRegistrationValue", txtRegistrationValue.Text)
    ' Transport section, value/cbo…PP/…SubTotal triples keyed by control name.
    data.Add("cboRegistrationPP", cboRegistrationPP.Text)
    data.Add("lblRegistrationSubTotal", lblRegistrationSubTotal.Text)

    data.Add("txtInsurancesValue", txtInsurancesValue.Text)
    data.Add("cboInsurancesPP", cboInsurancesPP.Text)
    data.Add("lblInsurancesSubTotal", lblInsurancesSubTotal.Text)

    data.Add("txtAssociationsValue", txtAssociationsValue.Text)
    data.Add("cboAssociationsPP", cboAssociationsPP.Text)
    data.Add("lblAssociationsSubTotal", lblAssociationsSubTotal.Text)

    data.Add("txtMaintenanceValue", txtMaintenanceValue.Text)
    data.Add("cboMaintenancePP", cboMaintenancePP.Text)
    data.Add("lblMaintenanceSubTotal", lblMaintenanceSubTotal.Text)

    data.Add("txtPetrolOilValue", txtPetrolOilValue.Text)
    data.Add("cboPetrolOilPP", cboPetrolOilPP.Text)
    data.Add("lblPetrolOilSubTotal", lblPetrolOilSubTotal.Text)

    data.Add("txtRepaymentsValue", txtRepaymentsValue.Text)
    data.Add("cboRepaymentsPP", cboRepaymentsPP.Text)
    data.Add("lblRepaymentsSubTotal", lblRepaymentsSubTotal.Text)

    data.Add("txtPublicTransportValue", txtPublicTransportValue.Text)
    data.Add("cboPublicTransportPP", cboPublicTransportPP.Text)
    data.Add("lblPublicTransportSubTotal", lblPublicTransportSubTotal.Text)

    ' Transport custom lines, each with a name entry, close out the table.
    data.Add("txtTransportCatOneName", txtTransportCatOneName.Text)
    data.Add("txtTransportCatOneValue", txtTransportCatOneValue.Text)
    data.Add("cboTransportCatOnePP", cboTransportCatOnePP.Text)
    data.Add("lblTransportCatOneSubTotal", lblTransportCatOneSubTotal.Text)

    data.Add("txtTransportCatTwoName", txtTransportCatTwoName.Text)
    data.Add("txtTransportCatTwoValue", txtTransportCatTwoValue.Text)
    data.Add("cboTransportCatTwoPP", cboTransportCatTwoPP.Text)
    data.Add("lblTransportCatTwoSubTotal", lblTransportCatTwoSubTotal.Text)


    ' A new Print instance is created on every click, and nothing on this form keeps a reference
    ' to it after Dispose below.
    PrintIt = New Print()
    ' The complete table goes to the Print form before it is shown, so it is already available
    ' while the window is open. Entries added after this call would not be part of this handover.
    PrintIt.GetIncomingData(data)

    PrintIt.Activate()
    ' A fixed dialog border with no maximize or minimize buttons keeps the window at its designed
    ' size while it is modal.
    PrintIt.FormBorderStyle = FormBorderStyle.FixedDialog
    PrintIt.MaximizeBox = False
    PrintIt.MinimizeBox = False

    PrintIt.BringToFront()
    ' With KeyPreview on, the Print form gets key events before its focused control does. It is
    ' set before ShowDialog, so it applies for the whole time the window is shown.
    PrintIt.KeyPreview = True
    ' Modal: this call blocks until the user closes the Print window, so the lines after it run
    ' only after closing.
    PrintIt.ShowDialog()
    ' A form shown with ShowDialog is hidden rather than disposed when closed, so this call
    ' releases its window and resources; without it each click would leave a hidden form behind.
    PrintIt.Dispose()

End Sub


#End Region
End Class
