' Save handlers for the budget form's category tabs. Each click reads the tab's amount text boxes,
' pay-period combo boxes and subtotal labels, converts the amounts with CDec, and passes
' everything to one save method on a new DataAccessLayer.DataAccesslayer instance. Blank custom
' category names are replaced with "No data" before saving. Conversion failures and all other
' exceptions are caught by the same Try and reported in a message box, after which the handler
' returns without changing the form. Only when the save call returns normally does the handler
' show a confirmation, rerun that tab's Prep routine and then refresh the summary tab with
' PrepSummeryTab.
Option Strict On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the Other tab: five fixed categories (pet care, subscriptions, books, gifts,
    ''' donations) plus two user-named custom categories, each a value, a pay period and a subtotal.
    ''' </summary>
    Private Sub btnSaveOtherData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveOtherData.Click

        ' The Try covers both the parsing and the save call, so one place decides which message
        ' the user sees. Both Catch blocks end in Exit Sub, so the confirmation and form refresh
        ' after End Try run only on a clean save.
        Try
        ' Every value text box and subtotal label read here must hold text that CDec can parse
        ' under the current culture. An empty or non-numeric entry throws inside this Try and is
        ' reported by the invalid-amount message below.
        Dim PetCareValue As Decimal = CDec(txtPetCareValue.Text)
        ' The pay period comes from the combo's Text, not a selected item, so whatever is typed or
        ' shown, including an empty string, is passed to the save method unchecked.
        Dim PetCarePP As String = cmbPetCarePP.Text
        ' The subtotal is parsed back from the label's display text rather than recomputed here,
        ' so it is stored exactly as shown. If the label text is not numeric when the button is
        ' clicked, CDec throws and the user gets the invalid-amount message even though labels are
        ' not edited directly.
        Dim PetCareSub As Decimal = CDec(lblPetCareSub.Text)

        Dim SubscriptionsValue As Decimal = CDec(txtSubscriptionsValue.Text)
        Dim SubscriptionsPP As String = cmbSubscriptionsPP.Text
        Dim SubscriptionsSub As Decimal = CDec(lblSubscriptionsSub.Text)

        Dim BooksValue As Decimal = CDec(txtBooksValue.Text)
        Dim BooksPP As String = cmbBooksPP.Text
        Dim BooksSub As Decimal = CDec(lblBooksSub.Text)

        Dim GiftsValue As Decimal = CDec(txtGiftsValue.Text)
        Dim GiftsPP As String = cmbGiftsPP.Text
        Dim GiftsSub As Decimal = CDec(lblGiftsSub.Text)

        Dim DonationsValue As Decimal = CDec(txtDonationsValue.Text)
        Dim DonationsPP As String = cmbDonationsPP.Text
        Dim DonationsSub As Decimal = CDec(lblDonationsSub.Text)

        ' Custom names are plain strings and are never parsed, so they cannot cause the
        ' invalid-amount error.
        Dim OtherCustOneName As String = txtOtherCustNameOne.Text
        Dim OtherCustOneValue As Decimal = CDec(txtOtherCustOneValue.Text)
        Dim OtherCustOnePP As String = cmbOtherCustOnePP.Text
        Dim OtherCustOneSub As Decimal = CDec(lblOtherCustOneSub.Text)

        Dim OtherCustTwoName As String = txtOtherCustNameTwo.Text
        Dim OtherCustTwoValue As Decimal = CDec(txtOtherCustTwoValue.Text)
        Dim OtherCustTwoPP As String = cmbOtherCustTwoPP.Text
        Dim OtherCustTwoSub As Decimal = CDec(lblOtherCustTwoSub.Text)

        ' An empty custom name is stored as "No data" so the saved row always has a label. The
        ' comparison is exact, so a name of only spaces is not replaced and is saved as typed.
        ' These lines run only after every conversion above has succeeded.
        If OtherCustOneName = "" Then OtherCustOneName = "No data"
        If OtherCustTwoName = "" Then OtherCustTwoName = "No data"
            ' A new data-access object is created for each click and is not kept on the form.
            Dim OtherData As New DataAccessLayer.DataAccesslayer
            ' Arguments go in value, pay period, subtotal order for each category, with each
            ' custom name just before its triple. Many of them are Decimals next to each other, so
            ' if two are swapped, Option Strict does not complain and the call still compiles. Any
            ' change must follow saveOtherData's parameter order exactly.
            OtherData.saveOtherData(PetCareValue, PetCarePP, PetCareSub, SubscriptionsValue, SubscriptionsPP, SubscriptionsSub, _
            BooksValue, BooksPP, BooksSub, GiftsValue, GiftsPP, GiftsSub, DonationsValue, _
            DonationsPP, DonationsSub, OtherCustOneName, OtherCustOneValue, OtherCustOnePP, _
            OtherCustOneSub, OtherCustTwoName, OtherCustTwoValue, OtherCustTwoPP, OtherCustTwoSub)
        Catch ex As InvalidCastException
            ' CDec raises InvalidCastException for text it cannot convert, such as "12.5x" or an
            ' empty box. Leaving right after the message keeps every entry on screen so the user
            ' can correct it.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Every other exception ends up here, including any thrown by the save call. The
            ' "Database error" caption is shown whatever the source was.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        ' Reached only when no exception was caught, because both catches leave the Sub.
        MsgBox("Other budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' The tab's own form is prepared again before the summary is refreshed, so both reflect
        ' the saved state.
        PrepOtherTabForm()
        ' The summary tab is refreshed after every successful save, whichever tab was saved.
        PrepSummeryTab()

    End Sub

    ''' <summary>
    ''' Saves the Food tab: four fixed categories plus three user-named custom categories, using the
    ''' same read, convert, save and refresh sequence as the Other tab.
    ''' </summary>
    Private Sub btnSaveFoodData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFoodData.Click

        Try
        Dim SupermarketValue As Decimal = CDec(txtSupermarketValue.Text)
        Dim SupermarketPP As String = cmbSupermarketPP.Text
        Dim SupermarketSub As Decimal = CDec(lblSupermarketSub.Text)

        Dim FruitVegetablesValue As Decimal = CDec(txtFruitVegetablesValue.Text)
        Dim FruitVegetablesPP As String = cmbFruitVegetablesPP.Text
        Dim FruitVegetablesSub As Decimal = CDec(lblFruitVegetablesSub.Text)

        Dim ButcherValue As Decimal = CDec(txtButcherValue.Text)
        Dim ButcherPP As String = cmbButcherPP.Text
        Dim ButcherSub As Decimal = CDec(lblButcherSub.Text)

        Dim AlcoholValue As Decimal = CDec(txtAlcoholValue.Text)
        Dim AlcoholPP As String = cmbAlcoholPP.Text
        Dim AlcoholSub As Decimal = CDec(lblAlcoholSub.Text)

        Dim FoodCustOneName As String = txtFoodCustNameOne.Text
        Dim FoodCustOneValue As Decimal = CDec(txtFoodCustOneValue.Text)
        Dim FoodCustOnePP As String = cmbFoodCustOnePP.Text
        Dim FoodCustOneSub As Decimal = CDec(lblFoodCustOneSub.Text)

        Dim FoodCustTwoName As String = txtFoodCustNameTwo.Text
        Dim FoodCustTwoValue As Decimal = CDec(txtFoodCustTwoValue.Text)
        Dim FoodCustTwoPP As String = cmbFoodCustTwoPP.Text
        Dim FoodCustTwoSub As Decimal = CDec(lblFoodCustTwoSub.Text)

        Dim FoodCustThreeName As String = txtFoodCustNameThree.Text
        Dim FoodCustThreeValue As Decimal = CDec(txtFoodCustThreeValue.Text)
        Dim FoodCustThreePP As String = cmbFoodCustThreePP.Text
        Dim FoodCustThreeSub As Decimal = CDec(lblFoodCustThreeSub.Text)

        ' All three custom names get the "No data" substitution, and only after every amount has
        ' converted.
        If FoodCustOneName = "" Then FoodCustOneName = "No data"
        If FoodCustTwoName = "" Then FoodCustTwoName = "No data"
        If FoodCustThreeName = "" Then FoodCustThreeName = "No data"
            Dim FoodData As New DataAccessLayer.DataAccesslayer
            ' The argument order is interleaved as value, pay period, subtotal, with each custom
            ' name first in its group. It must match saveFoodData's parameters position by
            ' position.
            FoodData.saveFoodData(SupermarketValue, SupermarketPP, SupermarketSub, FruitVegetablesValue, _
            FruitVegetablesPP, FruitVegetablesSub, ButcherValue, ButcherPP, ButcherSub, AlcoholValue, _
            AlcoholPP, AlcoholSub, FoodCustOneName, FoodCustOneValue, FoodCustOnePP, FoodCustOneSub, _
            FoodCustTwoName, FoodCustTwoValue, FoodCustTwoPP, FoodCustTwoSub, FoodCustThreeName, _
            FoodCustThreeValue, FoodCustThreePP, FoodCustThreeSub)
        Catch ex As InvalidCastException
            ' CDec failed on a value box or subtotal label. The handler returns so nothing is
            ' saved and the form is not reset.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Errors from the save call land here, and so does any other non-cast exception raised
            ' in the Try.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        MsgBox("Food budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' This runs only after a successful save. The Food tab is reset first, then the summary.
        PrepFoodTabForm()
        PrepSummeryTab()

    End Sub

    ''' <summary>
    ''' Saves the Health tab: five fixed categories plus two user-named custom categories.
    ''' </summary>
    Private Sub btnSaveHealthData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHealthData.Click

        Try

        Dim DocValue As Decimal = CDec(txtDocValue.Text)
        Dim DocPP As String = cmbDocPP.Text
        Dim DocSub As Decimal = CDec(lblDocSub.Text)

        Dim DentistValue As Decimal = CDec(txtDentistValue.Text)
        Dim DentistPP As String = cmbDentistPP.Text
        Dim DentistSub As Decimal = CDec(lblDentistSub.Text)

        Dim OptometristValue As Decimal = CDec(txtOptometristValue.Text)
        Dim OptometristPP As String = cmbOptometristPP.Text
        Dim OptometristSub As Decimal = CDec(lblOptometristSub.Text)

        Dim SpecialistValue As Decimal = CDec(txtSpecialistValue.Text)
        Dim SpecialistPP As String = cmbSpecialistPP.Text
        Dim SpecialistSub As Decimal = CDec(lblSpecialistSub.Text)

        Dim PharmacyValue As Decimal = CDec(txtPharmacyValue.Text)
        Dim PharmacyPP As String = cmbPharmacyPP.Text
        Dim PharmacySub As Decimal = CDec(lblPharmacySub.Text)

        ' The custom category name comes from a text box and is taken as is. Emptiness is handled
        ' below.
        Dim OptionalCustCatOneName As String = txtHealthCustCatOneName.Text
        Dim OptionalCustCatOneValue As Decimal = CDec(txtHealthCustCatOneValue.Text)
        Dim OptionalCustCatOnePP As String = cmbHealthCustCatOnePP.Text
        Dim OptionalCustCatOneSub As Decimal = CDec(lblHealthCustCatOneSub.Text)

        Dim OptionalCustCatTwoName As String = txtHealthCustCatTwoName.Text
        Dim OptionalCustCatTwoValue As Decimal = CDec(txtHealthCustCatTwoValue.Text)
        Dim OptionalCustCatTwoPP As String = cmbHealthCustCatTwoPP.Text
        Dim OptionalCustCatTwoSub As Decimal = CDec(lblHealthCustCatTwoSub.Text)
        ' Blank custom names become "No data"; a name of only spaces is not blank here and is
        ' kept.
        If OptionalCustCatOneName = "" Then OptionalCustCatOneName = "No data"
        If OptionalCustCatTwoName = "" Then OptionalCustCatTwoName = "No data"
            Dim HealthData As New DataAccessLayer.DataAccesslayer
            ' This call is grouped rather than interleaved: all seven values, then all seven pay
            ' periods, then the five fixed subtotals, then the two custom names, and last the two
            ' custom subtotals. Because the values and subtotals are all Decimal, a misordered
            ' argument still compiles.
            HealthData.saveHealthData(DocValue, DentistValue, OptometristValue, SpecialistValue, PharmacyValue, OptionalCustCatOneValue, OptionalCustCatTwoValue, DocPP, DentistPP, OptometristPP, SpecialistPP, PharmacyPP, OptionalCustCatOnePP, OptionalCustCatTwoPP, DocSub, DentistSub, OptometristSub, SpecialistSub, PharmacySub, OptionalCustCatOneName, OptionalCustCatTwoName, OptionalCustCatOneSub, OptionalCustCatTwoSub)
        Catch ex As InvalidCastException
            ' CDec failed on one of the value boxes or subtotal labels.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Covers failures in saveHealthData and any other exception in the Try.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        MsgBox("Health budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' This runs only after saveHealthData returns normally.
        PrephealthTabForm()
        PrepSummeryTab()

    End Sub

    ''' <summary>
    ''' Saves the Home tab: fifteen fixed categories with no custom names, so this handler has no
    ''' "No data" substitution.
    ''' </summary>
    Private Sub btnSaveHomeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveHomeData.Click

        Try
        ' Every one of the fifteen value boxes and subtotal labels below must convert before
        ' anything is saved. One bad entry stops the whole save.
        Dim HomeMortgageOrRentValue As Decimal = CDec(txtHomeMortgageOrRentValue.Text)
        Dim HomeMortgageOrRentPP As String = cmbHomeMortgageOrRentPP.Text
        Dim HomeMortgageOrRentSub As Decimal = CDec(lblHomeMortgageOrRentSub.Text)

        Dim CouncilRatesValue As Decimal = CDec(txtCouncilRatesValue.Text)
        Dim CouncilRatesPP As String = cmbCouncilRatesPP.Text
        Dim CouncilRatesSub As Decimal = CDec(lblCouncilRatesSub.Text)

        Dim WaterValue As Decimal = CDec(txtWaterValue.Text)
        Dim WaterPP As String = cmbWaterPP.Text
        Dim WaterSub As Decimal = CDec(lblWaterSub.Text)

        Dim SewageValue As Decimal = CDec(txtSewageValue.Text)
        Dim SewagePP As String = cmbSewagePP.Text
        Dim SewageSub As Decimal = CDec(lblSewageSub.Text)

        Dim RefuseValue As Decimal = CDec(txtRefuseValue.Text)
        Dim RefusePP As String = cmbRefusePP.Text
        Dim RefuseSub As Decimal = CDec(lblRefuseSub.Text)

        Dim ElectricityValue As Decimal = CDec(txtElectricityValue.Text)
        Dim ElectricityPP As String = cmbElectricityPP.Text
        Dim ElectricitySub As Decimal = CDec(lblElectricitySub.Text)

        Dim GasValue As Decimal = CDec(txtGasValue.Text)
        Dim GasPP As String = cmbGasPP.Text
        Dim GasSub As Decimal = CDec(lblGasSub.Text)

        Dim HomePhoneValue As Decimal = CDec(txtHomePhoneValue.Text)
        Dim HomePhonePP As String = cmbHomePhonePP.Text
        Dim HomePhoneSub As Decimal = CDec(lblHomePhoneSub.Text)

        Dim MobilePhoneValue As Decimal = CDec(txtMobilePhoneValue.Text)
        Dim MobilePhonePP As String = cmbMobilePhonePP.Text
        Dim MobilePhoneSub As Decimal = CDec(lblMobilePhoneSub.Text)

        Dim MobilePhonePartnerValue As Decimal = CDec(txtMobilePhonePartnerValue.Text)
        Dim mobilePhonePartnerPP As String = cmbMobilePhonePartnerPP.Text
        Dim MobilePhonePartnerSub As Decimal = CDec(lblMobilePhonePartnerSub.Text)

        Dim BodyCorpValue As Decimal = CDec(txtBodyCorpValue.Text)
        Dim BodyCorpPP As String = cmbBodyCorpPP.Text
        Dim BodyCorpSub As Decimal = CDec(lblBodyCorpSub.Text)

        Dim RenovationsValue As Decimal = CDec(txtRenovationsValue.Text)
        Dim RenovationsPP As String = cmbRenovationsPP.Text
        Dim RenovationsSub As Decimal = CDec(lblRenovationsSub.Text)

        Dim FurnitureOrAppliancesValue As Decimal = CDec(txtFurnitureOrAppliancesValue.Text)
        Dim FurnitureOrAppliancesPP As String = cmbFurnitureOrAppliancesPP.Text
        Dim FurnitureOrAppliancesSub As Decimal = CDec(lblFurnitureOrAppliancesSub.Text)

        Dim InsuranceValue As Decimal = CDec(txtInsuranceValue.Text)
        Dim InsurancePP As String = cmbInsurancePP.Text
        Dim InsuranceSub As Decimal = CDec(lblInsuranceSub.Text)

        Dim GardenValue As Decimal = CDec(txtGardenValue.Text)
        Dim GardenPP As String = cmbGardenPP.Text
        Dim GardenSub As Decimal = CDec(lblGardenSub.Text)
            ' A new data-access object is created for this save only.
            Dim HomeData As New DataAccessLayer.DataAccesslayer
            ' Arguments are fifteen value, pay period, subtotal triples in the on-screen order,
            ' from mortgage or rent through garden. saveHomeData receives them positionally.
            HomeData.saveHomeData(HomeMortgageOrRentValue, HomeMortgageOrRentPP, HomeMortgageOrRentSub, _
             CouncilRatesValue, CouncilRatesPP, CouncilRatesSub, WaterValue, WaterPP, WaterSub, SewageValue, _
              SewagePP, SewageSub, RefuseValue, RefusePP, RefuseSub, ElectricityValue, ElectricityPP, _
               ElectricitySub, GasValue, GasPP, GasSub, HomePhoneValue, HomePhonePP, HomePhoneSub, _
                MobilePhoneValue, MobilePhonePP, MobilePhoneSub, MobilePhonePartnerValue, _
                 mobilePhonePartnerPP, MobilePhonePartnerSub, BodyCorpValue, BodyCorpPP, BodyCorpSub, _
                  RenovationsValue, RenovationsPP, RenovationsSub, FurnitureOrAppliancesValue, _
                  FurnitureOrAppliancesPP, FurnitureOrAppliancesSub, InsuranceValue, InsurancePP, _
                   InsuranceSub, GardenValue, GardenPP, GardenSub)
        Catch ex As InvalidCastException
            ' Any box or label that CDec could not parse brings the user here, and nothing is
            ' saved.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Any non-cast exception, including one from saveHomeData, ends the handler here.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        MsgBox("Home budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' This runs only after a successful save. The Home tab is re-prepared before the summary.
        PrepHomeTabForm()
        PrepSummeryTab()

    End Sub

    ''' <summary>
    ''' Saves the Financial tab: seven fixed categories plus two user-named custom categories. The
    ''' combo boxes here use the cbo prefix.
    ''' </summary>
    Private Sub btnSaveFinancialData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFinancialData.Click

        Try
        Dim PersonalLoansValue As Decimal = CDec(txtPersonalLoansValue.Text)
        Dim PersonalLoansPP As String = cboPersonalLoansPP.Text
        Dim PersonalLoansSub As Decimal = CDec(lblPersonalLoansSub.Text)

        Dim CreditCardsValue As Decimal = CDec(txtCreditCardsValue.Text)
        Dim CreditCardsPP As String = cboCreditCardsPP.Text
        Dim CreditCardsSub As Decimal = CDec(lblCreditCardsSub.Text)

        Dim BankFeesAndChargesValue As Decimal = CDec(txtBankFeesAndChargesValue.Text)
        Dim BankFeesAndChargesPP As String = cboBankFeesAndChargesPP.Text
        Dim BankFeesAndChargesSub As Decimal = CDec(lblBankFeesAndChargesSub.Text)

        Dim SelfTaxValue As Decimal = CDec(txtSelfTaxValue.Text)
        Dim SelfTaxPP As String = cboSelfTaxPP.Text
        Dim SelfTaxSub As Decimal = CDec(lblSelfTaxSub.Text)

        Dim SelfInsuranceValue As Decimal = CDec(txtSelfInsuranceValue.Text)
        Dim SelfInsurancePP As String = cboSelfInsurancePP.Text
        Dim SelfInsuranceSub As Decimal = CDec(lblSelfInsuranceSub.Text)

        Dim PartnerTaxValue As Decimal = CDec(txtPartnerTaxValue.Text)
        Dim PartnerTaxPP As String = cboPartnerTaxPP.Text
        Dim PartnerTaxSub As Decimal = CDec(lblPartnerTaxSub.Text)

        Dim PartnerInsuranceValue As Decimal = CDec(txtPartnerInsuranceValue.Text)
        Dim PartnerInsurancePP As String = cboPartnerInsurancePP.Text
        Dim PartnerInsuranceSub As Decimal = CDec(lblPartnerInsuranceSub.Text)

        ' The first custom group is read and its name defaulted before the second group is
        ' converted. The save still runs only after all conversions succeed.
        Dim FinanCustOneName As String = txtFinanCustOneName.Text
        Dim FinanCustOneValue As Decimal = CDec(txtFinanCustOneValue.Text)
        Dim FinanCustOnePP As String = cboFinanCustOnePP.Text
        Dim FinanCustOneSub As Decimal = CDec(lblFinanCustOneSub.Text)
        ' An empty name becomes "No data"; other text, including spaces, is kept.
        If FinanCustOneName = "" Then FinanCustOneName = "No data"
        Dim FinanCustTwoName As String = txtFinanCustTwoName.Text
        Dim FinanCustTwoValue As Decimal = CDec(txtFinanCustTwoValue.Text)
        Dim FinanCustTwoPP As String = cboFinanCustTwoPP.Text
        Dim FinanCustTwoSub As Decimal = CDec(lblFinanCustTwoSub.Text)
        ' Same default for the second custom name.
        If FinanCustTwoName = "" Then FinanCustTwoName = "No data"
            Dim FinancialData As New DataAccessLayer.DataAccesslayer
            ' Arguments are interleaved as value, pay period, subtotal, with each custom name
            ' ahead of its triple, matching saveFinancialData positionally.
            FinancialData.saveFinancialData(PersonalLoansValue, PersonalLoansPP, PersonalLoansSub, _
             CreditCardsValue, CreditCardsPP, CreditCardsSub, BankFeesAndChargesValue, _
             BankFeesAndChargesPP, BankFeesAndChargesSub, SelfTaxValue, SelfTaxPP, SelfTaxSub, _
             SelfInsuranceValue, SelfInsurancePP, SelfInsuranceSub, PartnerTaxValue, _
             PartnerTaxPP, PartnerTaxSub, PartnerInsuranceValue, PartnerInsurancePP, _
             PartnerInsuranceSub, FinanCustOneName, FinanCustOneValue, FinanCustOnePP, FinanCustOneSub, _
             FinanCustTwoName, FinanCustTwoValue, FinanCustTwoPP, FinanCustTwoSub)
        Catch ex As InvalidCastException
            ' CDec failed on a Financial value box or subtotal label.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Catches failures from saveFinancialData and any other non-cast exception.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        MsgBox("Financial budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' This runs only after a successful save. The Financial tab is re-prepared, then the
        ' summary.
        PrepFinancialTabForm()
        PrepSummeryTab()

    End Sub


    ''' <summary>
    ''' Saves the Children tab: five fixed categories plus two user-named custom categories.
    ''' </summary>
    Private Sub btnChildrenSavedata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChildrenSavedata.Click

        Try
        Dim ClothingValue As Decimal = CDec(txtChildrenClothingValue.Text)
        Dim ClothingPP As String = cboPPClothing.Text
        Dim ClothingSub As Decimal = CDec(lblSubTotalsClothing.Text)

        Dim ChildCareValue As Decimal = CDec(txtChildrenChildCareValue.Text)
        Dim ChildCarePP As String = cboPPChildCare.Text
        Dim ChildCareSub As Decimal = CDec(lblChildrenChildcareSubTotal.Text)

        Dim EduFeeValue As Decimal = CDec(txtChildrenEduFeeValue.Text)
        Dim EduFeePP As String = cboCildrenPPEducationFee.Text
        Dim EduFeeSub As Decimal = CDec(lblChildrenEduFeeSubTotal.Text)

        Dim SportValue As Decimal = CDec(txtChildrenSportValue.Text)
        Dim SportPP As String = cboChildrenPPSport.Text
        Dim SportSub As Decimal = CDec(lblChildrenSportsSubTotal.Text)

        Dim AllowancesValue As Decimal = CDec(txtChildrenAllowancesValue.Text)
        Dim AllowancesPP As String = cboChildrenPPAllowances.Text
        Dim AllowancesSub As Decimal = CDec(lblChildrenAllowancesSubTotal.Text)

        ' The custom names are free text and are not validated beyond the empty check below.
        Dim CusOneName As String = txtChildrenCustomOne.Text
        Dim CusOneValue As Decimal = CDec(txtChildrenCustomOneValue.Text)
        Dim CusOnePP As String = cboChildrenPPCustomOne.Text
        Dim CusOneSub As Decimal = CDec(lblChildrenCustomOneSubTotal.Text)

        Dim CuseTwoName As String = txtChildrenCustomeTwo.Text
        Dim CusTwoValue As Decimal = CDec(txtChildrenCustomTwoValue.Text)
        Dim CusTwoPP As String = cboChildrenPPCustomTwo.Text
        Dim CusTwoSub As Decimal = CDec(lblChildrenCustomTwoSubTotal.Text)

        ' Blank custom names become "No data" only after every amount has converted.
        If CusOneName = "" Then CusOneName = "No data"
        If CuseTwoName = "" Then CuseTwoName = "No data"

            Dim ChildrenData As New DataAccessLayer.DataAccesslayer
            ' The order is grouped: seven values, then seven pay periods, then five fixed
            ' subtotals, then name one, value one, name two, value two, and last the two custom
            ' subtotals. CusOneValue and CusTwoValue each appear twice in this list, once among
            ' the values and again after their name, so both positions must be kept if
            ' saveChildrenData's signature is matched.
            ChildrenData.saveChildrenData(ClothingValue, ChildCareValue, EduFeeValue, SportValue, _
            AllowancesValue, CusOneValue, CusTwoValue, ClothingPP, ChildCarePP, EduFeePP, SportPP, _
            AllowancesPP, CusOnePP, CusTwoPP, ClothingSub, ChildCareSub, EduFeeSub, SportSub, _
            AllowancesSub, CusOneName, CusOneValue, CuseTwoName, CusTwoValue, CusOneSub, CusTwoSub)
        Catch ex As InvalidCastException
            ' CDec failed on a Children value box or subtotal label.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Catches failures from saveChildrenData and any other non-cast exception.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        MsgBox("Children’s budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' This runs only after a successful save. The Children tab is re-prepared, then the
        ' summary.
        PrepChildTabForm()
        PrepSummeryTab()

    End Sub

    ''' <summary>
    ''' Saves the Transport tab: seven fixed categories plus two user-named custom categories,
    ''' written through saveCarData.
    ''' </summary>
    Private Sub btnSaveTransportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTransportData.Click

        Try
        Dim RegistrationValue As Decimal = CDec(txtRegistrationValue.Text)
        Dim RegistrationPP As String = cboRegistrationPP.Text
        Dim RegistrationSub As Decimal = CDec(lblRegistrationSubTotal.Text)

        Dim InsurancesValue As Decimal = CDec(txtInsurancesValue.Text)
        Dim InsurancesPP As String = cboInsurancesPP.Text
        Dim InsurancesSub As Decimal = CDec(lblInsurancesSubTotal.Text)

        Dim AssociationsValue As Decimal = CDec(txtAssociationsValue.Text)
        Dim AssociationsPP As String = cboAssociationsPP.Text
        Dim AssociationsSub As Decimal = CDec(lblAssociationsSubTotal.Text)

        Dim MaintenanceValue As Decimal = CDec(txtMaintenanceValue.Text)
        Dim MaintenancePP As String = cboMaintenancePP.Text
        Dim MaintenanceSub As Decimal = CDec(lblMaintenanceSubTotal.Text)

        Dim PetrolOilValue As Decimal = CDec(txtPetrolOilValue.Text)
        Dim PetrolOilPP As String = cboPetrolOilPP.Text
        Dim PetrolOilSub As Decimal = CDec(lblPetrolOilSubTotal.Text)

        Dim RepaymentsValue As Decimal = CDec(txtRepaymentsValue.Text)
        Dim RepaymentsPP As String = cboRepaymentsPP.Text
        Dim RepaymentsSub As Decimal = CDec(lblRepaymentsSubTotal.Text)

        Dim PublicTransportValue As Decimal = CDec(txtPublicTransportValue.Text)
        Dim PublicTransportPP As String = cboPublicTransportPP.Text
        Dim PublicTransportSub As Decimal = CDec(lblPublicTransportSubTotal.Text)

        ' The custom names are read as text and defaulted below only if they are exactly empty.
        Dim TransportCatOneName As String = txtTransportCatOneName.Text
        Dim TransportCatOneValue As Decimal = CDec(txtTransportCatOneValue.Text)
        Dim TransportCatOnePP As String = cboTransportCatOnePP.Text
        Dim TransportCatOneSub As Decimal = CDec(lblTransportCatOneSubTotal.Text)

        Dim TransportCatTwoName As String = txtTransportCatTwoName.Text
        Dim TransportCatTwoValue As Decimal = CDec(txtTransportCatTwoValue.Text)
        Dim TransportCatTwoPP As String = cboTransportCatTwoPP.Text
        Dim TransportCatTwoSub As Decimal = CDec(lblTransportCatTwoSubTotal.Text)
        ' Both blank names become "No data" after all conversions have succeeded.
        If TransportCatOneName = "" Then TransportCatOneName = "No data"
        If TransportCatTwoName = "" Then TransportCatTwoName = "No data"
            Dim TransportData As New DataAccessLayer.DataAccesslayer
            ' The order is grouped: nine values, then nine pay periods, then seven fixed
            ' subtotals, then each custom name followed by its subtotal. Custom values appear only
            ' in the values group. All amount arguments are Decimal, so the order must be checked
            ' against saveCarData by hand.
            TransportData.saveCarData(RegistrationValue, InsurancesValue, AssociationsValue, MaintenanceValue, PetrolOilValue, RepaymentsValue, PublicTransportValue, TransportCatOneValue, TransportCatTwoValue, RegistrationPP, InsurancesPP, AssociationsPP, MaintenancePP, PetrolOilPP, RepaymentsPP, PublicTransportPP, TransportCatOnePP, TransportCatTwoPP, RegistrationSub, InsurancesSub, AssociationsSub, MaintenanceSub, PetrolOilSub, RepaymentsSub, PublicTransportSub, TransportCatOneName, TransportCatOneSub, TransportCatTwoName, TransportCatTwoSub)
        Catch ex As InvalidCastException
            ' CDec failed on a Transport value box or subtotal label.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Exit Sub
        Catch ex As Exception
            ' Catches failures from saveCarData and any other non-cast exception.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try
        MsgBox("Transportation budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
        ' This runs only after a successful save. The Transport tab is reset before the summary
        ' refresh.
        PrepCarTabForm()
        PrepSummeryTab()

    End Sub

End Class
