Option Strict Off
Option Explicit On 
Imports System.Convert
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the calculator from the application folder. A missing folder value stops before any
    ''' launch, and any exception from the launch becomes a message box, so no error escapes the
    ''' click handler.
    ''' </summary>
    Private Sub btnCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculator.Click

        ' A new data-access object is created on every click, and only its AppPath property is
        ' used. Nothing is read from or written to the budget data here, so this handler is
        ' independent of the save buttons.
        Dim obj_Path As New DataAccessLayer.DataAccesslayer
        ' AppPath is read once per click, so a change to it between clicks is picked up on the
        ' next click.
        Dim Path As String = obj_Path.AppPath
        ' This starts empty and gets its full value only inside the Try below, and only after the
        ' path check has let execution through.
        Dim strCalFull As String = ""
        ' In Visual Basic, comparing a string with "" by = is also true when the string is
        ' Nothing, so a null and an empty AppPath both stop here.
        If Path = "" Then
            ' MsgBoxStyle.OKOnly has the value zero, so adding it to Critical still gives the
            ' critical icon with a single OK button.
            MsgBox("Path to calculator cannot be found", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Basic Budget - General form error")
            ' Returning before the Try means an empty path always shows this message and never the
            ' file-error message further down.
            Exit Sub
        End If
        ' The path join and the launch both sit inside this block, so an exception from either one
        ' reaches the same Catch and becomes a message box.
        Try
            ' No separator is added, so AppPath must already end with a backslash. Without it, the
            ' folder name and "calc.exe" run together into one wrong file name.
            strCalFull = Path + "calc.exe"
            ' The returned Process is discarded, so the form neither waits for the calculator nor
            ' keeps track of it. Each click starts another copy.
            System.Diagnostics.Process.Start(strCalFull)
        Catch ex As Exception
            ' Every exception type lands here, not only a missing file, and all get this same
            ' text. The handler then returns normally.
            MsgBox("An error has occurred while trying open the calculator, either the copy of calc.exe has been removed from the application folder or calc.exe was not found on your computer.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Basic Budget - File read error")
        End Try

    End Sub

    ''' <summary>
    ''' Every entry box below gets its own MouseDown handler that selects the whole text. MouseDown
    ''' fires on each press of any mouse button, not only when the box first gets focus. Moving into
    ''' a box with Tab does not run these handlers. Each handler names its own box through a Handles
    ''' clause, so a box added in the designer needs its own handler. Renaming a box in the designer
    ''' also means renaming it here, or the Handles clause no longer compiles.
    ''' </summary>
    Private Sub txtChildrenClothingValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenClothingValue.MouseDown
        ' Clicking selects the whole amount, so the next keystrokes replace the old value instead
        ' of being inserted into it. The handler ignores sender and e and refers to its box by
        ' name, so it works only for this one control.
        Me.txtChildrenClothingValue.SelectAll()
    End Sub
    Private Sub txtChildrenChildCareValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenChildCareValue.MouseDown
        ' This is the same select-all pattern, bound to the child-care amount box alone through
        ' its Handles clause.
        Me.txtChildrenChildCareValue.SelectAll()
    End Sub
    Private Sub txtChildrenEduFeeValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenEduFeeValue.MouseDown
        ' Handles needs the designer field to be declared WithEvents. If that declaration changes,
        ' this line stops compiling.
        Me.txtChildrenEduFeeValue.SelectAll()
    End Sub
    Private Sub txtChildrenSportValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenSportValue.MouseDown
        ' One handler serves one box, so removing this box from the designer means deleting this
        ' handler as well.
        Me.txtChildrenSportValue.SelectAll()
    End Sub
    Private Sub txtChildrenAllowancesValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenAllowancesValue.MouseDown
        ' This is the allowances amount. Its handler keeps the same select-all behaviour as the
        ' other amounts.
        Me.txtChildrenAllowancesValue.SelectAll()
    End Sub
    ''' <summary>
    ''' Boxes that hold a custom category name get the same select-all as the amount boxes. Typing
    ''' after a click therefore replaces the whole name.
    ''' </summary>
    Private Sub txtChildrenCustomOne_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenCustomOne.MouseDown
        Me.txtChildrenCustomOne.SelectAll()
    End Sub
    Private Sub txtChildrenCustomOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenCustomOneValue.MouseDown
        ' This is the amount half of the first custom pair, and it has its own handler separate
        ' from the name box above it.
        Me.txtChildrenCustomOneValue.SelectAll()
    End Sub
    Private Sub txtChildrenCustomeTwo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenCustomeTwo.MouseDown
        ' The Handles clause spells the field txtChildrenCustomeTwo exactly as it is declared.
        ' Writing "Custom" here would name a control that does not exist, and the code would not
        ' compile.
        Me.txtChildrenCustomeTwo.SelectAll()
    End Sub
    Private Sub txtChildrenCustomTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtChildrenCustomTwoValue.MouseDown
        ' The value box of this pair is spelled txtChildrenCustomTwoValue, so the two halves of
        ' the pair do not share one spelling. Each name must match its own field.
        Me.txtChildrenCustomTwoValue.SelectAll()
    End Sub
    Private Sub txtRestaurantsBarsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRestaurantsBarsValue.MouseDown
        ' btnSaveEnterData_Click reads this box with CDec. Whatever text is left after typing over
        ' the selection must convert to Decimal, or the save stops with the "valid amount"
        ' message.
        Me.txtRestaurantsBarsValue.SelectAll()
    End Sub
    Private Sub txtConcertsTheatersValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtConcertsTheatersValue.MouseDown
        ' This amount is read on save as dblCTAmount, the second of the eight entertainment
        ' amounts.
        Me.txtConcertsTheatersValue.SelectAll()
    End Sub
    Private Sub txtMoviesVideosValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMoviesVideosValue.MouseDown
        ' This amount is read on save as dblMVAmount. Its select-all works the same way as the
        ' boxes around it.
        Me.txtMoviesVideosValue.SelectAll()
    End Sub
    Private Sub txtCDsDVDsValues_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCDsDVDsValues.MouseDown
        ' The field name ends in "Values", in the plural, and this matches the txtCDsDVDsValues
        ' field that the entertainment save reads.
        Me.txtCDsDVDsValues.SelectAll()
    End Sub
    Private Sub txtSportsFitnessValues_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSportsFitnessValues.MouseDown
        ' This box is also spelled with a plural "Values", and the Handles clause and the
        ' SelectAll call must use the same spelling.
        Me.txtSportsFitnessValues.SelectAll()
    End Sub
    Private Sub txtClubsHobbiesValues_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtClubsHobbiesValues.MouseDown
        ' This is the last fixed entertainment amount. The two custom pairs follow.
        Me.txtClubsHobbiesValues.SelectAll()
    End Sub
    ''' <summary>
    ''' The custom name and value boxes come in pairs. Each box of a pair needs its own handler, or
    ''' only one of the two gets select-all.
    ''' </summary>
    Private Sub txtEnterCusOneName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEnterCusOneName.MouseDown
        ' After select-all, the user can delete the whole name. The entertainment save then stores
        ' "No data" for this name rather than an empty string.
        Me.txtEnterCusOneName.SelectAll()
    End Sub
    Private Sub txtEnterCusOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEnterCusOneValue.MouseDown
        ' This custom amount is passed to saveEnterData as dblEnterCusOneValue, so it must hold
        ' numeric text when Save is pressed.
        Me.txtEnterCusOneValue.SelectAll()
    End Sub
    Private Sub txtEnterCusTwoName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEnterCusTwoName.MouseDown
        ' This is the second custom name. An empty box here is replaced by "No data" on save, just
        ' as for the first.
        Me.txtEnterCusTwoName.SelectAll()
    End Sub
    Private Sub txtEnterCusTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEnterCusTwoValue.MouseDown
        ' This custom amount is saved as dblEnterCusTwoValue, the eighth amount argument.
        Me.txtEnterCusTwoValue.SelectAll()
    End Sub
    Private Sub txtPersonalLoansValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPersonalLoansValue.MouseDown
        ' The txtPersonalLoansValue, txtCreditCardsValue, txtBankFees…, tax, insurance and
        ' txtFinanCust… boxes are not read by either save handler in the Form1.Buttons file.
        Me.txtPersonalLoansValue.SelectAll()
    End Sub
    Private Sub txtCreditCardsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCreditCardsValue.MouseDown
        Me.txtCreditCardsValue.SelectAll()
    End Sub
    Private Sub txtBankFeesAndChargesValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBankFeesAndChargesValue.MouseDown
        Me.txtBankFeesAndChargesValue.SelectAll()
    End Sub
    Private Sub txtSelfTaxValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfTaxValue.MouseDown
        ' The self tax and insurance boxes come before the matching partner boxes, and each gets
        ' its own handler.
        Me.txtSelfTaxValue.SelectAll()
    End Sub
    Private Sub txtSelfInsuranceValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfInsuranceValue.MouseDown
        Me.txtSelfInsuranceValue.SelectAll()
    End Sub
    Private Sub txtPartnerTaxValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartnerTaxValue.MouseDown
        ' This is the partner tax amount, handled in the same way as the self tax box above.
        Me.txtPartnerTaxValue.SelectAll()
    End Sub
    Private Sub txtPartnerInsuranceValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartnerInsuranceValue.MouseDown
        Me.txtPartnerInsuranceValue.SelectAll()
    End Sub
    Private Sub txtFinanCustOneName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFinanCustOneName.MouseDown
        ' This is the name half of the first financial custom pair. Clicking it selects the name
        ' so it can be retyped in full.
        Me.txtFinanCustOneName.SelectAll()
    End Sub
    Private Sub txtFinanCustOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFinanCustOneValue.MouseDown
        ' This is the amount half of the first financial custom pair.
        Me.txtFinanCustOneValue.SelectAll()
    End Sub
    Private Sub txtFinanCustTwoName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFinanCustTwoName.MouseDown
        Me.txtFinanCustTwoName.SelectAll()
    End Sub
    Private Sub txtFinanCustTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFinanCustTwoValue.MouseDown
        ' This is the last financial box. The boxes whose names start with txtSupermarket,
        ' txtFruit, txtButcher, txtAlcohol and txtFoodCust follow.
        Me.txtFinanCustTwoValue.SelectAll()
    End Sub
    Private Sub txtSupermarketValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSupermarketValue.MouseDown
        ' This starts the supermarket, produce, butcher and alcohol amount boxes. Each has its own
        ' select-all handler.
        Me.txtSupermarketValue.SelectAll()
    End Sub
    Private Sub txtFruitVegetablesValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFruitVegetablesValue.MouseDown
        Me.txtFruitVegetablesValue.SelectAll()
    End Sub
    Private Sub txtButcherValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtButcherValue.MouseDown
        Me.txtButcherValue.SelectAll()
    End Sub
    Private Sub txtAlcoholValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAlcoholValue.MouseDown
        Me.txtAlcoholValue.SelectAll()
    End Sub
    Private Sub txtFoodCustNameOne_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFoodCustNameOne.MouseDown
        ' The txtFoodCust… boxes come as three name and value pairs. Each of the other custom
        ' groups in this file has two pairs.
        Me.txtFoodCustNameOne.SelectAll()
    End Sub
    Private Sub txtFoodCustOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFoodCustOneValue.MouseDown
        Me.txtFoodCustOneValue.SelectAll()
    End Sub
    Private Sub txtFoodCustNameTwo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFoodCustNameTwo.MouseDown
        Me.txtFoodCustNameTwo.SelectAll()
    End Sub
    Private Sub txtFoodCustTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFoodCustTwoValue.MouseDown
        Me.txtFoodCustTwoValue.SelectAll()
    End Sub
    Private Sub txtFoodCustNameThree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFoodCustNameThree.MouseDown
        ' This is the name box of the third food pair. A fourth pair would need two more handlers
        ' like these.
        Me.txtFoodCustNameThree.SelectAll()
    End Sub
    Private Sub txtFoodCustThreeValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFoodCustThreeValue.MouseDown
        ' This is the amount box of the third food pair, and it ends the food boxes.
        Me.txtFoodCustThreeValue.SelectAll()
    End Sub
    Private Sub txtHomeMortgageOrRentValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHomeMortgageOrRentValue.MouseDown
        ' This starts the mortgage or rent, rates and utility amounts. None of them is read by the
        ' save handlers in the Form1.Buttons file.
        Me.txtHomeMortgageOrRentValue.SelectAll()
    End Sub
    Private Sub txtCouncilRatesValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCouncilRatesValue.MouseDown
        Me.txtCouncilRatesValue.SelectAll()
    End Sub
    Private Sub txtWaterValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtWaterValue.MouseDown
        Me.txtWaterValue.SelectAll()
    End Sub
    Private Sub txtSewageValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSewageValue.MouseDown
        Me.txtSewageValue.SelectAll()
    End Sub
    Private Sub txtRefuseValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRefuseValue.MouseDown
        Me.txtRefuseValue.SelectAll()
    End Sub
    Private Sub txtElectricityValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtElectricityValue.MouseDown
        Me.txtElectricityValue.SelectAll()
    End Sub
    Private Sub txtGasValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGasValue.MouseDown
        ' This is the gas amount. The phone boxes that follow include a separate partner mobile
        ' box with its own handler.
        Me.txtGasValue.SelectAll()
    End Sub
    Private Sub txtHomePhoneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHomePhoneValue.MouseDown
        Me.txtHomePhoneValue.SelectAll()
    End Sub
    Private Sub txtMobilePhoneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMobilePhoneValue.MouseDown
        Me.txtMobilePhoneValue.SelectAll()
    End Sub
    Private Sub txtMobilePhonePartnerValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMobilePhonePartnerValue.MouseDown
        ' The partner mobile box needs this handler of its own. Sharing the self mobile handler
        ' would select text in the wrong box.
        Me.txtMobilePhonePartnerValue.SelectAll()
    End Sub
    Private Sub txtBodyCorpValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBodyCorpValue.MouseDown
        Me.txtBodyCorpValue.SelectAll()
    End Sub
    Private Sub txtRenovationsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRenovationsValue.MouseDown
        Me.txtRenovationsValue.SelectAll()
    End Sub
    Private Sub txtFurnitureOrAppliancesValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFurnitureOrAppliancesValue.MouseDown
        Me.txtFurnitureOrAppliancesValue.SelectAll()
    End Sub
    Private Sub txtInsuranceValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtInsuranceValue.MouseDown
        ' txtInsuranceValue here and txtInsurancesValue among the transport boxes are two
        ' different controls, and each is bound to its own handler.
        Me.txtInsuranceValue.SelectAll()
    End Sub
    Private Sub txtGardenValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGardenValue.MouseDown
        Me.txtGardenValue.SelectAll()
    End Sub
    Private Sub txtDocValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDocValue.MouseDown
        ' This starts the doctor, dentist, optometrist, specialist and pharmacy amounts, followed
        ' by two custom pairs whose names start with txtHealthCust.
        Me.txtDocValue.SelectAll()
    End Sub
    Private Sub txtDentistValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDentistValue.MouseDown
        Me.txtDentistValue.SelectAll()
    End Sub
    Private Sub txtOptometristValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOptometristValue.MouseDown
        Me.txtOptometristValue.SelectAll()
    End Sub
    Private Sub txtSpecialistValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSpecialistValue.MouseDown
        Me.txtSpecialistValue.SelectAll()
    End Sub
    Private Sub txtPharmacyValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPharmacyValue.MouseDown
        Me.txtPharmacyValue.SelectAll()
    End Sub
    Private Sub txtHealthCustCatOneName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHealthCustCatOneName.MouseDown
        ' This is the name half of the first health custom pair.
        Me.txtHealthCustCatOneName.SelectAll()
    End Sub
    Private Sub txtHealthCustCatOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHealthCustCatOneValue.MouseDown
        Me.txtHealthCustCatOneValue.SelectAll()
    End Sub
    Private Sub txtHealthCustCatTwoName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHealthCustCatTwoName.MouseDown
        Me.txtHealthCustCatTwoName.SelectAll()
    End Sub
    Private Sub txtHealthCustCatTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtHealthCustCatTwoValue.MouseDown
        Me.txtHealthCustCatTwoValue.SelectAll()
    End Sub
    Private Sub txtPetCareValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPetCareValue.MouseDown
        ' This starts the pet care, subscriptions, books, gifts and donations amounts, followed by
        ' two pairs whose names start with txtOtherCust.
        Me.txtPetCareValue.SelectAll()
    End Sub
    Private Sub txtSubscriptionsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSubscriptionsValue.MouseDown
        Me.txtSubscriptionsValue.SelectAll()
    End Sub
    Private Sub txtBooksValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBooksValue.MouseDown
        Me.txtBooksValue.SelectAll()
    End Sub
    Private Sub txtGiftsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGiftsValue.MouseDown
        Me.txtGiftsValue.SelectAll()
    End Sub
    Private Sub txtDonationsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDonationsValue.MouseDown
        Me.txtDonationsValue.SelectAll()
    End Sub
    Private Sub txtOtherCustNameOne_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOtherCustNameOne.MouseDown
        ' This is the name half of the first txtOtherCust pair.
        Me.txtOtherCustNameOne.SelectAll()
    End Sub
    Private Sub txtOtherCustOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOtherCustOneValue.MouseDown
        Me.txtOtherCustOneValue.SelectAll()
    End Sub
    Private Sub txtOtherCustNameTwo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOtherCustNameTwo.MouseDown
        Me.txtOtherCustNameTwo.SelectAll()
    End Sub
    Private Sub txtOtherCustTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOtherCustTwoValue.MouseDown
        Me.txtOtherCustTwoValue.SelectAll()
    End Sub
    Private Sub txtSelfClothingShoes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfClothingShoes.MouseDown
        ' btnSavePersonalData_Click reads this box as dblSelfClothingShoesValue. The saved
        ' subtotal comes from the label lblSelfClothingShoes, which has the same base name with a
        ' label prefix, and not from this box.
        Me.txtSelfClothingShoes.SelectAll()
    End Sub
    Private Sub txtSelfHairCare_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfHairCare.MouseDown
        Me.txtSelfHairCare.SelectAll()
    End Sub
    Private Sub txtSelfToiletries_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfToiletries.MouseDown
        ' This is saved as dblSelfToiletriesValue. Its subtotal is read from a label named
        ' lblSelfToiletrie.
        Me.txtSelfToiletries.SelectAll()
    End Sub
    Private Sub txtPartnerClothingShoes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartnerClothingShoes.MouseDown
        ' This is the first partner amount, passed to savePersonalData as the fourth argument.
        Me.txtPartnerClothingShoes.SelectAll()
    End Sub
    Private Sub txtPartnerHairCare_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartnerHairCare.MouseDown
        Me.txtPartnerHairCare.SelectAll()
    End Sub
    Private Sub txtPartnerToiletriesCosmetics_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartnerToiletriesCosmetics.MouseDown
        ' The text box name ends in "Cosmetics", while its subtotal label,
        ' lblPartnerToiletriesCosmetic, drops the final "s". Use each name as it is declared.
        Me.txtPartnerToiletriesCosmetics.SelectAll()
    End Sub
    Private Sub txtCustomNameOnePers_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCustomNameOnePers.MouseDown
        ' If this name is cleared after select-all, the personal save stores "No data" for it.
        Me.txtCustomNameOnePers.SelectAll()
    End Sub
    Private Sub txtCustomOneValuePers_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCustomOneValuePers.MouseDown
        ' This is saved as dblCustomOneValue, so it needs numeric text before Save is pressed,
        ' like the fixed amounts.
        Me.txtCustomOneValuePers.SelectAll()
    End Sub
    Private Sub txtCustomNameTwoPers_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCustomNameTwoPers.MouseDown
        Me.txtCustomNameTwoPers.SelectAll()
    End Sub
    Private Sub txtCustomTwoValuePers_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCustomTwoValuePers.MouseDown
        ' This is the last personal box. Its value becomes dblCustomTwoValue on save.
        Me.txtCustomTwoValuePers.SelectAll()
    End Sub
    Private Sub txtRegistrationValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRegistrationValue.MouseDown
        ' This starts the registration, insurance, association, maintenance, fuel, repayment and
        ' public transport amounts.
        Me.txtRegistrationValue.SelectAll()
    End Sub
    Private Sub txtInsurancesValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtInsurancesValue.MouseDown
        ' The name here is plural, txtInsurancesValue, which keeps it apart from the
        ' home-insurance box handled earlier.
        Me.txtInsurancesValue.SelectAll()
    End Sub
    Private Sub txtAssociationsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAssociationsValue.MouseDown
        Me.txtAssociationsValue.SelectAll()
    End Sub
    Private Sub txtMaintenanceValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMaintenanceValue.MouseDown
        Me.txtMaintenanceValue.SelectAll()
    End Sub
    Private Sub txtPetrolOilValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPetrolOilValue.MouseDown
        Me.txtPetrolOilValue.SelectAll()
    End Sub
    Private Sub txtRepaymentsValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRepaymentsValue.MouseDown
        Me.txtRepaymentsValue.SelectAll()
    End Sub
    Private Sub txtPublicTransportValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPublicTransportValue.MouseDown
        Me.txtPublicTransportValue.SelectAll()
    End Sub
    Private Sub txtTransportCatOneName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTransportCatOneName.MouseDown
        ' This is the name half of the first transport custom pair.
        Me.txtTransportCatOneName.SelectAll()
    End Sub
    Private Sub txtTransportCatOneValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTransportCatOneValue.MouseDown
        Me.txtTransportCatOneValue.SelectAll()
    End Sub
    Private Sub txtTransportCatTwoName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTransportCatTwoName.MouseDown
        Me.txtTransportCatTwoName.SelectAll()
    End Sub
    Private Sub txtTransportCatTwoValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTransportCatTwoValue.MouseDown
        ' This is the last expense box. The income boxes for self and partner follow.
        Me.txtTransportCatTwoValue.SelectAll()
    End Sub
    ''' <summary>
    ''' Income boxes for self and partner use the same pattern as the expense boxes above.
    ''' </summary>
    Private Sub txtSelfInFullValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfInFullValue.MouseDown
        ' btnCombine_Click reads the self and partner subtotal labels, never this box, so editing
        ' this text alone does not change the combined figures.
        Me.txtSelfInFullValue.SelectAll()
    End Sub
    Private Sub txtSelfInParttimeValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfInParttimeValue.MouseDown
        Me.txtSelfInParttimeValue.SelectAll()
    End Sub
    Private Sub txtSelfInOvertimeValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSelfInOvertimeValue.MouseDown
        Me.txtSelfInOvertimeValue.SelectAll()
    End Sub
    Private Sub txtPartInFullValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartInFullValue.MouseDown
        Me.txtPartInFullValue.SelectAll()
    End Sub
    Private Sub txtPartInParttimeValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartInParttimeValue.MouseDown
        Me.txtPartInParttimeValue.SelectAll()
    End Sub
    Private Sub txtPartInOvertimeValue_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPartInOvertimeValue.MouseDown
        ' This is the last income box and the last select-all handler in this class part.
        Me.txtPartInOvertimeValue.SelectAll()
    End Sub
    ''' <summary>
    ''' Opens the local links page from the application folder. The guards are the same as for the
    ''' calculator: an empty folder value stops first, and any launch exception becomes a message
    ''' box.
    ''' </summary>
    Private Sub btnGoOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoOnline.Click

        ' As in the calculator handler, a new data-access object is created only to supply
        ' AppPath.
        Dim obj_Path As New DataAccessLayer.DataAccesslayer
        ' AppPath is read once per click, so the links page and the calculator use the same folder
        ' value.
        Dim Path As String = obj_Path.AppPath
        ' This starts empty and is filled only after the path check, inside the Try.
        Dim strLinksFull As String = ""
        ' A Nothing AppPath also compares equal to "" here, so both end in this message.
        If Path = "" Then
            ' The text differs from the calculator's message, so the user can tell which button
            ' failed.
            MsgBox("Path to the links page cannot be found", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Basic Budget - General form error")
            ' Leaving here skips the platform check and both launch branches below.
            Exit Sub
        End If
        ' This block covers both launch branches, so a failure on any platform ends in the same
        ' message box.
        Try
            ' AppPath must end with a separator here too, because "Links.html" is appended
            ' directly.
            strLinksFull = Path + "Links.html"
            ' On .NET Framework, Process.Start passes a non-executable file to the Windows shell,
            ' so the page opens in whatever program is registered for .html files. A missing file
            ' or a missing file association both throw into the Catch below. Mono on Linux does not
            ' reach xdg-open by itself, so there the page is handed to xdg-open by name, and a missing
            ' xdg-open throws. xdg-open starts whatever the file, so a missing page throws here first.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' The FileNotFoundException is built with a null message, which gives it the
                ' default text, and with the full path as FileName. The Catch below reads neither,
                ' so the user sees only the message box.
                If Not IO.File.Exists(strLinksFull) Then Throw New IO.FileNotFoundException(Nothing, strLinksFull)
                ' The path is wrapped in double quotes so that a folder with spaces reaches
                ' xdg-open as one argument instead of several.
                System.Diagnostics.Process.Start("xdg-open", """" & strLinksFull & """")
            Else
                ' On this branch the existence check is skipped, and Process.Start itself throws
                ' for a missing file.
                System.Diagnostics.Process.Start(strLinksFull)
            End If
        Catch ex As Exception
            ' Every exception type ends here with this same text, including a missing file
            ' association or a missing xdg-open. The handler then returns normally, and the form
            ' stays as it was.
            MsgBox("An error has occurred while trying open the links page, the copy of Liks.html has been removed from the application folder.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Basic Budget - File read error")
        End Try


    End Sub

End Class
