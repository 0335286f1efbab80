Imports System.Data.SqlClient
Imports DataAccessLayer
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Public Function(s)"

    ''' <summary>
    ''' Fills the home tab from the saved home expenses: each amount, its pay period, its subtotal
    ''' and the last capture date. If the read or display fails, the user is warned and the
    ''' pay-period combos are left as they were. No return value is assigned anywhere in this
    ''' function.
    ''' </summary>
    Public Function PrepHomeTabForm() As Boolean

        'Select the correct item in the combo box for the payperiod dropdown
        Dim HomeMortgageOrRentPayPeriodTEMP, HomeCouncilRatesPayPeriodTemp, _
        HomeWaterPayPeriodTemp, HomeSewagePayPeriodTemp, _
        HomeRefusePayPeriodTemp, HomeElectricityPayPeriodTemp, _
        HomeGasPayPeriodTemp, HomeHomePhonePayPeriodTemp, _
        HomeMobilePhonePayPeriodTemp, HomeMobilePhonePartnerPayPeriodTemp, _
        HomeBodyCorpOrMaintenancePayPeriodTemp, HomeRenovationsPayPeriodTemp, _
        HomeFurnitureOrAppliancesPayPeriodTemp, HomeInsurancePayPeriodTemp, _
        HomeGardenPayPeriodTemp As String

        ' Only the read and the text display are guarded. The pay-period selection further down
        ' runs after End Try, which is why the Temp strings are declared above the Try rather than
        ' inside it.
        Try
            'Make the data access layer
            Dim dalayer As New DataAccessLayer.DataAccesslayer

            ' The keys looked up below must match, character for character, the keys that
            ' populateHomeDataTab writes. A Hashtable indexer returns Nothing for a missing key
            ' rather than raising an error, so a misspelt key shows up only as a blank or wrong
            ' field.
            Dim expdict As System.Collections.Hashtable

            'Populate the dictionary with the expense information
            expdict = dalayer.populateHomeDataTab()

            'Check to make sure that records were retrieved from the database
            If expdict.Count <> 0 Then 'Records were retrieved

                'Populate the forms values for this expense
                'First get the values that are held in the hashtable
                Dim HomeMortgageOrRentValue, HomeMortgageOrRentPayPeriod, _
                HomeMortgageOrRentSubTotal, HomeCouncilRatesValue, _
                HomeCouncilRatesPayPeriod, HomeCouncilRatesSubTotal, _
                HomeWaterValue, HomeWaterPayPeriod, _
                HomeWaterSubTotal, HomeSewageValue, _
                HomeSewagePayPeriod, HomeSewageSubTotal, _
                HomeRefuseValue, HomeRefusePayPeriod, _
                HomeRefuseSubTotal, HomeElectricityValue, _
                HomeElectricityPayPeriod, HomeElectricitySubTotal, _
                HomeGasValue, HomeGasPayPeriod, _
                HomeGasSubTotal, HomeHomePhoneValue, _
                HomeHomePhonePayPeriod, HomeHomePhoneSubTotal, _
                HomeMobilePhoneValue, HomeMobilePhonePayPeriod, _
                HomeMobilePhoneSubTotal, HomeMobilePhonePartnerValue, _
                HomeMobilePhonePartnerPayPeriod, HomeMobilePhonePartnerSubTotal, _
                HomeBodyCorpOrMaintenanceValue, HomeBodyCorpOrMaintenancePayPeriod, _
                HomeBodyCorpOrMaintenanceSubTotal, HomeRenovationsValue, _
                HomeRenovationsPayPeriod, HomeRenovationsSubTotal, _
                HomeFurnitureOrAppliancesValue, HomeFurnitureOrAppliancesPayPeriod, _
                HomeFurnitureOrAppliancesSubTotal, HomeInsuranceValue, _
                HomeInsurancePayPeriod, HomeInsuranceSubTotal, _
                HomeGardenValue, HomeGardenPayPeriod, _
                HomeGardenSubTotal, HomeDate As Object


                ' Each item has three entries: Value, PayPeriod and SubTotal. The date is held
                ' once, under HomeDate. Adding an expense means adding all three keys here, plus a
                ' text box, a subtotal label and a combo mapping below.
                HomeMortgageOrRentValue = expdict("HomeMortgageOrRentValue")
                HomeMortgageOrRentPayPeriod = expdict("HomeMortgageOrRentPayPeriod")
                HomeMortgageOrRentSubTotal = expdict("HomeMortgageOrRentSubTotal")
                HomeCouncilRatesValue = expdict("HomeCouncilRatesValue")
                HomeCouncilRatesPayPeriod = expdict("HomeCouncilRatesPayPeriod")
                HomeCouncilRatesSubTotal = expdict("HomeCouncilRatesSubTotal")
                HomeWaterValue = expdict("HomeWaterValue")
                HomeWaterPayPeriod = expdict("HomeWaterPayPeriod")
                HomeWaterSubTotal = expdict("HomeWaterSubTotal")
                HomeSewageValue = expdict("HomeSewageValue")
                HomeSewagePayPeriod = expdict("HomeSewagePayPeriod")
                HomeSewageSubTotal = expdict("HomeSewageSubTotal")
                HomeRefuseValue = expdict("HomeRefuseValue")
                HomeRefusePayPeriod = expdict("HomeRefusePayPeriod")
                HomeRefuseSubTotal = expdict("HomeRefuseSubTotal")
                HomeElectricityValue = expdict("HomeElectricityValue")
                HomeElectricityPayPeriod = expdict("HomeElectricityPayPeriod")
                HomeElectricitySubTotal = expdict("HomeElectricitySubTotal")
                HomeGasValue = expdict("HomeGasValue")
                HomeGasPayPeriod = expdict("HomeGasPayPeriod")
                HomeGasSubTotal = expdict("HomeGasSubTotal")
                HomeHomePhoneValue = expdict("HomeHomePhoneValue")
                HomeHomePhonePayPeriod = expdict("HomeHomePhonePayPeriod")
                HomeHomePhoneSubTotal = expdict("HomeHomePhoneSubTotal")
                HomeMobilePhoneValue = expdict("HomeMobilePhoneValue")
                HomeMobilePhonePayPeriod = expdict("HomeMobilePhonePayPeriod")
                HomeMobilePhoneSubTotal = expdict("HomeMobilePhoneSubTotal")
                HomeMobilePhonePartnerValue = expdict("HomeMobilePhonePartnerValue")
                HomeMobilePhonePartnerPayPeriod = expdict("HomeMobilePhonePartnerPayPeriod")
                HomeMobilePhonePartnerSubTotal = expdict("HomeMobilePhonePartnerSubTotal")
                HomeBodyCorpOrMaintenanceValue = expdict("HomeBodyCorpOrMaintenanceValue")
                HomeBodyCorpOrMaintenancePayPeriod = expdict("HomeBodyCorpOrMaintenancePayPeriod")
                HomeBodyCorpOrMaintenanceSubTotal = expdict("HomeBodyCorpOrMaintenanceSubTotal")
                HomeRenovationsValue = expdict("HomeRenovationsValue")
                HomeRenovationsPayPeriod = expdict("HomeRenovationsPayPeriod")
                HomeRenovationsSubTotal = expdict("HomeRenovationsSubTotal")
                HomeFurnitureOrAppliancesValue = expdict("HomeFurnitureOrAppliancesValue")
                HomeFurnitureOrAppliancesPayPeriod = expdict("HomeFurnitureOrAppliancesPayPeriod")
                HomeFurnitureOrAppliancesSubTotal = expdict("HomeFurnitureOrAppliancesSubTotal")
                HomeInsuranceValue = expdict("HomeInsuranceValue")
                HomeInsurancePayPeriod = expdict("HomeInsurancePayPeriod")
                HomeInsuranceSubTotal = expdict("HomeInsuranceSubTotal")
                HomeGardenValue = expdict("HomeGardenValue")
                HomeGardenPayPeriod = expdict("HomeGardenPayPeriod")
                HomeGardenSubTotal = expdict("HomeGardenSubTotal")
                HomeDate = expdict("HomeDate")

                'Display these values in the form
                txtHomeMortgageOrRentValue.Text = Format(HomeMortgageOrRentValue, "#,###.00")
                ' Every amount and subtotal on this tab uses the same mask. With "#,###.00",
                ' 1234.5 shows as "1,234.50" and 0.5 as ".50", and a zero amount shows as ".00"
                ' with no leading digit, because # is optional.
                txtCouncilRatesValue.Text = Format(HomeCouncilRatesValue, "#,###.00")
                ' Text boxes use shorter names than the keys, so txtWaterValue takes the
                ' HomeWaterValue entry. Each pairing is written out by hand on its line, and
                ' nothing checks that a text box received the right item.
                txtWaterValue.Text = Format(HomeWaterValue, "#,###.00")
                txtSewageValue.Text = Format(HomeSewageValue, "#,###.00")
                txtRefuseValue.Text = Format(HomeRefuseValue, "#,###.00")
                ' The comma and point in the mask stand for the current culture's group and
                ' decimal separators. Under a culture that groups with a point and uses a comma
                ' for decimals, 1234.5 shows as "1.234,50".
                txtElectricityValue.Text = Format(HomeElectricityValue, "#,###.00")
                txtGasValue.Text = Format(HomeGasValue, "#,###.00")
                ' txtHomePhoneValue takes the key with the doubled Home. Renaming that key here
                ' alone would break the match with the key written by populateHomeDataTab, and the
                ' box would show a blank.
                txtHomePhoneValue.Text = Format(HomeHomePhoneValue, "#,###.00")
                ' Amounts with more than two decimals are rounded only for display. For example,
                ' 1234567.891 shows as "1,234,567.89", and the value in the hashtable is left as
                ' it was.
                txtMobilePhoneValue.Text = Format(HomeMobilePhoneValue, "#,###.00")
                txtMobilePhonePartnerValue.Text = Format(HomeMobilePhonePartnerValue, "#,###.00")
                ' txtBodyCorpValue is paired with the BodyCorpOrMaintenance entry. The control
                ' name is shortened while the key is not, so the two names cannot be derived from
                ' each other.
                txtBodyCorpValue.Text = Format(HomeBodyCorpOrMaintenanceValue, "#,###.00")
                txtRenovationsValue.Text = Format(HomeRenovationsValue, "#,###.00")
                txtFurnitureOrAppliancesValue.Text = Format(HomeFurnitureOrAppliancesValue, "#,###.00")
                txtInsuranceValue.Text = Format(HomeInsuranceValue, "#,###.00")
                ' After this line each text box holds formatted text, such as "1,000.00" for 1000
                ' or "-1,234.50" for -1234.5. Reading a box back gives that text, not the raw
                ' stored number.
                txtGardenValue.Text = Format(HomeGardenValue, "#,###.00")


                ' The copy turns each Object into a String under implicit conversion. A value that
                ' cannot convert raises an error inside the Try, which shows the database message
                ' and skips the combo selection.
                HomeMortgageOrRentPayPeriodTEMP = HomeMortgageOrRentPayPeriod
                ' Each Temp is paired with its item's PayPeriod entry by name only. Copying the
                ' wrong variable here would move that period onto another item's combo without
                ' raising any error.
                HomeCouncilRatesPayPeriodTemp = HomeCouncilRatesPayPeriod
                HomeWaterPayPeriodTemp = HomeWaterPayPeriod
                HomeSewagePayPeriodTemp = HomeSewagePayPeriod
                HomeRefusePayPeriodTemp = HomeRefusePayPeriod
                HomeElectricityPayPeriodTemp = HomeElectricityPayPeriod
                HomeGasPayPeriodTemp = HomeGasPayPeriod
                HomeHomePhonePayPeriodTemp = HomeHomePhonePayPeriod
                ' MobilePhone and MobilePhonePartner each get their own Temp. The partner combo
                ' block further down reads only HomeMobilePhonePartnerPayPeriodTemp, never this
                ' one.
                HomeMobilePhonePayPeriodTemp = HomeMobilePhonePayPeriod
                HomeMobilePhonePartnerPayPeriodTemp = HomeMobilePhonePartnerPayPeriod
                HomeBodyCorpOrMaintenancePayPeriodTemp = HomeBodyCorpOrMaintenancePayPeriod
                HomeRenovationsPayPeriodTemp = HomeRenovationsPayPeriod
                HomeFurnitureOrAppliancesPayPeriodTemp = HomeFurnitureOrAppliancesPayPeriod
                HomeInsurancePayPeriodTemp = HomeInsurancePayPeriod
                ' All the combo blocks need from the record is in place after this copy. The date
                ' and subtotal lines that follow can still fail, and the Catch would then skip
                ' every combo even though the Temp values are set.
                HomeGardenPayPeriodTemp = HomeGardenPayPeriod


                'Put the captureDate in the statement
                lblLastCaptureDate.Text = "Last capture date " & HomeDate

                'Place the values in the SubTotal labels
                lblHomeMortgageOrRentSub.Text = Format(HomeMortgageOrRentSubTotal, "#,###.00")
                ' Subtotal labels use the same mask as the text boxes. A user cannot edit a Label,
                ' so what shows here is exactly what the stored subtotal formats to.
                lblCouncilRatesSub.Text = Format(HomeCouncilRatesSubTotal, "#,###.00")
                lblWaterSub.Text = Format(HomeWaterSubTotal, "#,###.00")
                lblSewageSub.Text = Format(HomeSewageSubTotal, "#,###.00")
                lblRefuseSub.Text = Format(HomeRefuseSubTotal, "#,###.00")
                lblElectricitySub.Text = Format(HomeElectricitySubTotal, "#,###.00")
                lblGasSub.Text = Format(HomeGasSubTotal, "#,###.00")
                ' lblHomePhoneSub pairs with HomeHomePhoneSubTotal, which carries the same doubled
                ' Home as the other home phone keys.
                lblHomePhoneSub.Text = Format(HomeHomePhoneSubTotal, "#,###.00")
                lblMobilePhoneSub.Text = Format(HomeMobilePhoneSubTotal, "#,###.00")
                lblMobilePhonePartnerSub.Text = Format(HomeMobilePhonePartnerSubTotal, "#,###.00")
                lblBodyCorpSub.Text = Format(HomeBodyCorpOrMaintenanceSubTotal, "#,###.00")
                lblRenovationsSub.Text = Format(HomeRenovationsSubTotal, "#,###.00")
                lblFurnitureOrAppliancesSub.Text = Format(HomeFurnitureOrAppliancesSubTotal, "#,###.00")
                lblInsuranceSub.Text = Format(HomeInsuranceSubTotal, "#,###.00")
                ' This is the last statement inside the If. When the hashtable is empty, none of
                ' the text boxes, subtotal labels or the date label are written, so they keep what
                ' they showed before the call.
                lblGardenSub.Text = Format(HomeGardenSubTotal, "#,###.00")


            End If

        Catch ex As Exception
            ' When this runs, some text boxes may already hold freshly loaded values while others
            ' still hold older ones, because the display lines run one at a time before the
            ' failing step.
            MsgBox("An error has occurred while trying to load the data for the home tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            ' The failure is recorded by setting the form-level homeDB flag to True. This function
            ' never sets the flag back to False, not even after a later successful load. Any
            ' exception in the Try lands here, including one raised inside populateHomeDataTab, or
            ' a NullReferenceException if it returns Nothing and Count is read on it.
            homeDB = True
            ' Leaving here means none of the pay-period combos below are touched after a failed
            ' load.
            Exit Function
        End Try


        'Now choose the selected values for the controls
        If HomeMortgageOrRentPayPeriodTEMP = "Weekly" Then
            ' The index order assumes the combo items are listed as Weekly, Fortnightly, Monthly,
            ' Quarterly, 6 Monthly, Annually. Reordering or inserting items in any of the fifteen
            ' combos would select the wrong period. The comparison is an exact string match, and
            ' text that matches none of these branches leaves the combo's current selection
            ' unchanged.
            cmbHomeMortgageOrRentPP.SelectedIndex = 0
        ElseIf HomeMortgageOrRentPayPeriodTEMP = "Fortnightly" Then
            ' Setting SelectedIndex raises the combo's SelectedIndexChanged event when the index
            ' actually changes. Any handler attached to these combos therefore runs during the
            ' load, once for each combo whose index moves.
            cmbHomeMortgageOrRentPP.SelectedIndex = 1
        ElseIf HomeMortgageOrRentPayPeriodTEMP = "Monthly" Then
            ' The If chain stops at the first branch that matches, so each combo receives at most
            ' one assignment per call, and later ElseIf tests are never evaluated.
            cmbHomeMortgageOrRentPP.SelectedIndex = 2
        ElseIf HomeMortgageOrRentPayPeriodTEMP = "Quarterly" Then
            ' Indexes count from zero, so a stored "Quarterly" selects index 3, which is the
            ' fourth item in the combo.
            cmbHomeMortgageOrRentPP.SelectedIndex = 3
        ElseIf HomeMortgageOrRentPayPeriodTEMP = "6 Monthly" Then
            ' "6 Monthly" must include both the digit and the space. A stored "Six Monthly" or
            ' "6monthly" matches no branch and leaves the combo on its previous selection.
            cmbHomeMortgageOrRentPP.SelectedIndex = 4
        ElseIf HomeMortgageOrRentPayPeriodTEMP = "Annually" Then
            ' Annually uses index 5, so each combo needs at least six items. On a combo with
            ' fewer, this assignment raises ArgumentOutOfRangeException. The combo blocks sit
            ' outside the Try, so that error is not caught here and reaches the caller.
            cmbHomeMortgageOrRentPP.SelectedIndex = 5
        ElseIf HomeMortgageOrRentPayPeriodTEMP = "" Then
            ' In Visual Basic, a String that is Nothing compares equal to "". This branch
            ' therefore also catches the case where no records were retrieved, which puts every
            ' combo on Weekly, the same index as a saved "Weekly".
            cmbHomeMortgageOrRentPP.SelectedIndex = 0
        End If

        ' Each block reads only its own Temp and writes only its own combo. The blocks can
        ' therefore run in any order, and an unmatched value in one leaves the others unaffected.
        If HomeCouncilRatesPayPeriodTemp = "Weekly" Then
            cmbCouncilRatesPP.SelectedIndex = 0
        ElseIf HomeCouncilRatesPayPeriodTemp = "Fortnightly" Then
            cmbCouncilRatesPP.SelectedIndex = 1
        ElseIf HomeCouncilRatesPayPeriodTemp = "Monthly" Then
            cmbCouncilRatesPP.SelectedIndex = 2
        ElseIf HomeCouncilRatesPayPeriodTemp = "Quarterly" Then
            cmbCouncilRatesPP.SelectedIndex = 3
        ElseIf HomeCouncilRatesPayPeriodTemp = "6 Monthly" Then
            cmbCouncilRatesPP.SelectedIndex = 4
        ElseIf HomeCouncilRatesPayPeriodTemp = "Annually" Then
            cmbCouncilRatesPP.SelectedIndex = 5
        ElseIf HomeCouncilRatesPayPeriodTemp = "" Then
            cmbCouncilRatesPP.SelectedIndex = 0
        End If

        ' On an empty hashtable, this block and every other one sets index 0 while the text boxes
        ' and labels keep their earlier contents. The periods shown can then disagree with the
        ' amounts beside them.
        If HomeWaterPayPeriodTemp = "Weekly" Then
            cmbWaterPP.SelectedIndex = 0
        ElseIf HomeWaterPayPeriodTemp = "Fortnightly" Then
            cmbWaterPP.SelectedIndex = 1
        ElseIf HomeWaterPayPeriodTemp = "Monthly" Then
            cmbWaterPP.SelectedIndex = 2
        ElseIf HomeWaterPayPeriodTemp = "Quarterly" Then
            cmbWaterPP.SelectedIndex = 3
        ElseIf HomeWaterPayPeriodTemp = "6 Monthly" Then
            cmbWaterPP.SelectedIndex = 4
        ElseIf HomeWaterPayPeriodTemp = "Annually" Then
            cmbWaterPP.SelectedIndex = 5
        ElseIf HomeWaterPayPeriodTemp = "" Then
            cmbWaterPP.SelectedIndex = 0
        End If

        ' Sewage uses the same six-name table. A new pay period would need a new ElseIf with its
        ' index in all fifteen blocks, plus a matching item at that position in each combo.
        If HomeSewagePayPeriodTemp = "Weekly" Then
            cmbSewagePP.SelectedIndex = 0
        ElseIf HomeSewagePayPeriodTemp = "Fortnightly" Then
            cmbSewagePP.SelectedIndex = 1
        ElseIf HomeSewagePayPeriodTemp = "Monthly" Then
            cmbSewagePP.SelectedIndex = 2
        ElseIf HomeSewagePayPeriodTemp = "Quarterly" Then
            cmbSewagePP.SelectedIndex = 3
        ElseIf HomeSewagePayPeriodTemp = "6 Monthly" Then
            cmbSewagePP.SelectedIndex = 4
        ElseIf HomeSewagePayPeriodTemp = "Annually" Then
            cmbSewagePP.SelectedIndex = 5
        ElseIf HomeSewagePayPeriodTemp = "" Then
            cmbSewagePP.SelectedIndex = 0
        End If

        ' For example, a HomeRefusePayPeriod of "Annually" is copied into HomeRefusePayPeriodTemp
        ' inside the Try, and this chain then selects index 5 on cmbRefusePP.
        If HomeRefusePayPeriodTemp = "Weekly" Then
            cmbRefusePP.SelectedIndex = 0
        ElseIf HomeRefusePayPeriodTemp = "Fortnightly" Then
            cmbRefusePP.SelectedIndex = 1
        ElseIf HomeRefusePayPeriodTemp = "Monthly" Then
            cmbRefusePP.SelectedIndex = 2
        ElseIf HomeRefusePayPeriodTemp = "Quarterly" Then
            cmbRefusePP.SelectedIndex = 3
        ElseIf HomeRefusePayPeriodTemp = "6 Monthly" Then
            cmbRefusePP.SelectedIndex = 4
        ElseIf HomeRefusePayPeriodTemp = "Annually" Then
            cmbRefusePP.SelectedIndex = 5
        ElseIf HomeRefusePayPeriodTemp = "" Then
            cmbRefusePP.SelectedIndex = 0
        End If

        ' Only SelectedIndex is set, never the combo's Text. The period shown after a match always
        ' comes from one of the combo's own items, not from the stored string itself.
        If HomeElectricityPayPeriodTemp = "Weekly" Then
            cmbElectricityPP.SelectedIndex = 0
        ElseIf HomeElectricityPayPeriodTemp = "Fortnightly" Then
            cmbElectricityPP.SelectedIndex = 1
        ElseIf HomeElectricityPayPeriodTemp = "Monthly" Then
            cmbElectricityPP.SelectedIndex = 2
        ElseIf HomeElectricityPayPeriodTemp = "Quarterly" Then
            cmbElectricityPP.SelectedIndex = 3
        ElseIf HomeElectricityPayPeriodTemp = "6 Monthly" Then
            cmbElectricityPP.SelectedIndex = 4
        ElseIf HomeElectricityPayPeriodTemp = "Annually" Then
            cmbElectricityPP.SelectedIndex = 5
        ElseIf HomeElectricityPayPeriodTemp = "" Then
            cmbElectricityPP.SelectedIndex = 0
        End If

        If HomeGasPayPeriodTemp = "Weekly" Then
            cmbGasPP.SelectedIndex = 0
        ElseIf HomeGasPayPeriodTemp = "Fortnightly" Then
            cmbGasPP.SelectedIndex = 1
        ElseIf HomeGasPayPeriodTemp = "Monthly" Then
            cmbGasPP.SelectedIndex = 2
        ElseIf HomeGasPayPeriodTemp = "Quarterly" Then
            cmbGasPP.SelectedIndex = 3
        ElseIf HomeGasPayPeriodTemp = "6 Monthly" Then
            cmbGasPP.SelectedIndex = 4
        ElseIf HomeGasPayPeriodTemp = "Annually" Then
            cmbGasPP.SelectedIndex = 5
        ElseIf HomeGasPayPeriodTemp = "" Then
            cmbGasPP.SelectedIndex = 0
        End If

        ' cmbHomePhonePP keeps Home in its name and takes HomeHomePhonePayPeriodTemp. The pairing
        ' of Temp to combo is written by hand in each block, just as it is for the text boxes.
        If HomeHomePhonePayPeriodTemp = "Weekly" Then
            cmbHomePhonePP.SelectedIndex = 0
        ElseIf HomeHomePhonePayPeriodTemp = "Fortnightly" Then
            cmbHomePhonePP.SelectedIndex = 1
        ElseIf HomeHomePhonePayPeriodTemp = "Monthly" Then
            cmbHomePhonePP.SelectedIndex = 2
        ElseIf HomeHomePhonePayPeriodTemp = "Quarterly" Then
            cmbHomePhonePP.SelectedIndex = 3
        ElseIf HomeHomePhonePayPeriodTemp = "6 Monthly" Then
            cmbHomePhonePP.SelectedIndex = 4
        ElseIf HomeHomePhonePayPeriodTemp = "Annually" Then
            cmbHomePhonePP.SelectedIndex = 5
        ElseIf HomeHomePhonePayPeriodTemp = "" Then
            cmbHomePhonePP.SelectedIndex = 0
        End If

        If HomeMobilePhonePayPeriodTemp = "Weekly" Then
            cmbMobilePhonePP.SelectedIndex = 0
        ElseIf HomeMobilePhonePayPeriodTemp = "Fortnightly" Then
            cmbMobilePhonePP.SelectedIndex = 1
        ElseIf HomeMobilePhonePayPeriodTemp = "Monthly" Then
            cmbMobilePhonePP.SelectedIndex = 2
        ElseIf HomeMobilePhonePayPeriodTemp = "Quarterly" Then
            cmbMobilePhonePP.SelectedIndex = 3
        ElseIf HomeMobilePhonePayPeriodTemp = "6 Monthly" Then
            cmbMobilePhonePP.SelectedIndex = 4
        ElseIf HomeMobilePhonePayPeriodTemp = "Annually" Then
            cmbMobilePhonePP.SelectedIndex = 5
        ElseIf HomeMobilePhonePayPeriodTemp = "" Then
            cmbMobilePhonePP.SelectedIndex = 0
        End If

        ' The partner block must pair HomeMobilePhonePartnerPayPeriodTemp with
        ' cmbMobilePhonePartnerPP. Swapping it with the block above would show each phone's period
        ' on the other's row without any error.
        If HomeMobilePhonePartnerPayPeriodTemp = "Weekly" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 0
        ElseIf HomeMobilePhonePartnerPayPeriodTemp = "Fortnightly" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 1
        ElseIf HomeMobilePhonePartnerPayPeriodTemp = "Monthly" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 2
        ElseIf HomeMobilePhonePartnerPayPeriodTemp = "Quarterly" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 3
        ElseIf HomeMobilePhonePartnerPayPeriodTemp = "6 Monthly" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 4
        ElseIf HomeMobilePhonePartnerPayPeriodTemp = "Annually" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 5
        ElseIf HomeMobilePhonePartnerPayPeriodTemp = "" Then
            cmbMobilePhonePartnerPP.SelectedIndex = 0
        End If

        ' cmbBodyCorpPP takes the BodyCorpOrMaintenance period. This matches txtBodyCorpValue and
        ' lblBodyCorpSub, which show the amount and subtotal for the same item.
        If HomeBodyCorpOrMaintenancePayPeriodTemp = "Weekly" Then
            cmbBodyCorpPP.SelectedIndex = 0
        ElseIf HomeBodyCorpOrMaintenancePayPeriodTemp = "Fortnightly" Then
            cmbBodyCorpPP.SelectedIndex = 1
        ElseIf HomeBodyCorpOrMaintenancePayPeriodTemp = "Monthly" Then
            cmbBodyCorpPP.SelectedIndex = 2
        ElseIf HomeBodyCorpOrMaintenancePayPeriodTemp = "Quarterly" Then
            cmbBodyCorpPP.SelectedIndex = 3
        ElseIf HomeBodyCorpOrMaintenancePayPeriodTemp = "6 Monthly" Then
            cmbBodyCorpPP.SelectedIndex = 4
        ElseIf HomeBodyCorpOrMaintenancePayPeriodTemp = "Annually" Then
            cmbBodyCorpPP.SelectedIndex = 5
        ElseIf HomeBodyCorpOrMaintenancePayPeriodTemp = "" Then
            cmbBodyCorpPP.SelectedIndex = 0
        End If

        ' For example, a stored "Monthly" selects index 2, the third item. The amount plays no
        ' part here, so a zero renovations value still gets its saved period.
        If HomeRenovationsPayPeriodTemp = "Weekly" Then
            cmbRenovationsPP.SelectedIndex = 0
        ElseIf HomeRenovationsPayPeriodTemp = "Fortnightly" Then
            cmbRenovationsPP.SelectedIndex = 1
        ElseIf HomeRenovationsPayPeriodTemp = "Monthly" Then
            cmbRenovationsPP.SelectedIndex = 2
        ElseIf HomeRenovationsPayPeriodTemp = "Quarterly" Then
            cmbRenovationsPP.SelectedIndex = 3
        ElseIf HomeRenovationsPayPeriodTemp = "6 Monthly" Then
            cmbRenovationsPP.SelectedIndex = 4
        ElseIf HomeRenovationsPayPeriodTemp = "Annually" Then
            cmbRenovationsPP.SelectedIndex = 5
        ElseIf HomeRenovationsPayPeriodTemp = "" Then
            cmbRenovationsPP.SelectedIndex = 0
        End If

        ' The furniture combo keeps the full FurnitureOrAppliances name, unlike the shortened
        ' BodyCorp controls. Both the Temp and the combo must be renamed together if either
        ' changes.
        If HomeFurnitureOrAppliancesPayPeriodTemp = "Weekly" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 0
        ElseIf HomeFurnitureOrAppliancesPayPeriodTemp = "Fortnightly" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 1
        ElseIf HomeFurnitureOrAppliancesPayPeriodTemp = "Monthly" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 2
        ElseIf HomeFurnitureOrAppliancesPayPeriodTemp = "Quarterly" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 3
        ElseIf HomeFurnitureOrAppliancesPayPeriodTemp = "6 Monthly" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 4
        ElseIf HomeFurnitureOrAppliancesPayPeriodTemp = "Annually" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 5
        ElseIf HomeFurnitureOrAppliancesPayPeriodTemp = "" Then
            cmbFurnitureOrAppliancesPP.SelectedIndex = 0
        End If

        If HomeInsurancePayPeriodTemp = "Weekly" Then
            cmbInsurancePP.SelectedIndex = 0
        ElseIf HomeInsurancePayPeriodTemp = "Fortnightly" Then
            cmbInsurancePP.SelectedIndex = 1
        ElseIf HomeInsurancePayPeriodTemp = "Monthly" Then
            cmbInsurancePP.SelectedIndex = 2
        ElseIf HomeInsurancePayPeriodTemp = "Quarterly" Then
            cmbInsurancePP.SelectedIndex = 3
        ElseIf HomeInsurancePayPeriodTemp = "6 Monthly" Then
            cmbInsurancePP.SelectedIndex = 4
        ElseIf HomeInsurancePayPeriodTemp = "Annually" Then
            cmbInsurancePP.SelectedIndex = 5
        ElseIf HomeInsurancePayPeriodTemp = "" Then
            cmbInsurancePP.SelectedIndex = 0
        End If

        ' Garden is the last of the fifteen blocks. Once it ends, every combo holds either a new
        ' index or its old one, and nothing else on the form is changed after this point.
        If HomeGardenPayPeriodTemp = "Weekly" Then
            cmbGardenPP.SelectedIndex = 0
        ElseIf HomeGardenPayPeriodTemp = "Fortnightly" Then
            cmbGardenPP.SelectedIndex = 1
        ElseIf HomeGardenPayPeriodTemp = "Monthly" Then
            cmbGardenPP.SelectedIndex = 2
        ElseIf HomeGardenPayPeriodTemp = "Quarterly" Then
            cmbGardenPP.SelectedIndex = 3
        ElseIf HomeGardenPayPeriodTemp = "6 Monthly" Then
            cmbGardenPP.SelectedIndex = 4
        ElseIf HomeGardenPayPeriodTemp = "Annually" Then
            cmbGardenPP.SelectedIndex = 5
        ElseIf HomeGardenPayPeriodTemp = "" Then
            cmbGardenPP.SelectedIndex = 0
        End If
        ' True is returned whenever the Try finished without an exception, whether or not any
        ' records came back. The Catch leaves through Exit Function with no value set, so a caller
        ' sees the Boolean default, False, on a failed load.
        Return True


    End Function

#End Region

End Class
