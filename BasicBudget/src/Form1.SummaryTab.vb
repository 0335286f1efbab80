Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Summary Page"


    ''' <summary>
    ''' Preps the summery tab.
    ''' </summary>
    ''' <returns>returns TRUE or FALSE</returns>
    ''' <remarks>Not currently used - method to poplulate totals in the report page.</remarks>
    Public Function PrepSummeryTab() As Boolean

        'Children
        Dim ChildrenWeeklyTotal As Decimal = 0
        ' Each category has two sets of six period variables. The name ending in Total holds the
        ' raw sum of amounts entered for that payment period. The shorter name holds that sum
        ' scaled to a year. Keep the two apart when editing: the per-period labels and period rows
        ' read the Total variables, while the yearly and grand totals read the scaled ones.
        Dim ChildrenWeekly As Decimal
        ' Every Total variable starts at zero, so when the first item block of a category assigns
        ' instead of adding, it gets the same result an addition would. If that first item has no
        ' period chosen, the later items add onto the zero held here, and the sum still starts
        ' from nothing. Visual Basic sets an uninitialised Decimal local to zero as well, so the
        ' scaled variables without an initialiser also start at zero. Every one of them is
        ' overwritten after the Try before it is read.
        Dim ChildrenFortnightlyTotal As Decimal = 0
        Dim ChildrenFortnightly As Decimal
        Dim ChildrenMonthlyTotal As Decimal = 0
        Dim ChildrenMonthly As Decimal
        Dim ChildrenQuarterlyTotal As Decimal = 0
        Dim ChildrenQuarterly As Decimal
        Dim ChildrenSixMonthlyTotal As Decimal = 0
        Dim ChildrenSixMonthly As Decimal
        Dim ChildrenAnnuallyTotal As Decimal = 0
        Dim ChildrenAnnually As Decimal
        ' ChildrenTotal is assigned once, after the six Children sums have been scaled, and it
        ' holds the yearly figure for the whole category. It is read twice: by the Children yearly
        ' label and by the grand total. Its starting zero is never displayed. The method either
        ' reaches that assignment or leaves through the Catch before any label is written.
        Dim ChildrenTotal As Decimal = 0

        'Other
        Dim OtherWeeklyTotal As Decimal = 0
        ' Other uses the same pair-per-period layout as Children. Its Total variables are filled
        ' inside the Try. Its scaled variables are filled only after End Try, once every text box
        ' on the form has converted without error.
        Dim OtherWeekly As Decimal
        Dim OtherFortnightlyTotal As Decimal = 0
        Dim OtherFortnightly As Decimal
        Dim OtherMonthlyTotal As Decimal = 0
        Dim OtherMonthly As Decimal
        Dim OtherQuarterlyTotal As Decimal = 0
        Dim OtherQuarterly As Decimal
        Dim OtherSixMonthlyTotal As Decimal = 0
        Dim OtherSixMonthly As Decimal
        Dim OtherAnnuallyTotal As Decimal = 0
        Dim OtherAnnually As Decimal
        ' OtherTotal follows the same rule as ChildrenTotal: it gets one assignment from the six
        ' scaled Other values, then one read for the Other yearly label and one read for the grand
        ' total.
        Dim OtherTotal As Decimal = 0

        'Home
        Dim HomeWeeklyTotal As Decimal = 0
        ' Home has fifteen item blocks, more than any other category, and all of them feed these
        ' six Home sums. The method has seventy-seven item blocks across the nine categories.
        Dim HomeWeekly As Decimal
        Dim HomeFortnightlyTotal As Decimal = 0
        Dim HomeFortnightly As Decimal
        Dim HomeMonthlyTotal As Decimal = 0
        Dim HomeMonthly As Decimal
        Dim HomeQuarterlyTotal As Decimal = 0
        Dim HomeQuarterly As Decimal
        Dim HomeSixMonthlyTotal As Decimal = 0
        Dim HomeSixMonthly As Decimal
        Dim HomeAnnuallyTotal As Decimal = 0
        Dim HomeAnnually As Decimal
        ' HomeTotal is the annualised Home figure. The Home yearly label and the grand total both
        ' read it after the Home block of scaling code has run.
        Dim HomeTotal As Decimal = 0

        'Financial
        Dim FinancialWeeklyTotal As Decimal = 0
        ' The Financial sums are fed by nine item blocks whose combos use the cbo prefix. The Home
        ' and Other combos use cmb.
        Dim FinancialWeekly As Decimal
        Dim FinancialFortnightlyTotal As Decimal = 0
        Dim FinancialFortnightly As Decimal
        Dim FinancialMonthlyTotal As Decimal = 0
        Dim FinancialMonthly As Decimal
        Dim FinancialQuarterlyTotal As Decimal = 0
        Dim FinancialQuarterly As Decimal
        Dim FinancialSixMonthlyTotal As Decimal = 0
        Dim FinancialSixMonthly As Decimal
        Dim financialAnnuallyTotal As Decimal = 0
        Dim FinancialAnnually As Decimal
        ' FinancialTotal is built from six scaled values, and one of them comes from the annual
        ' sum declared with a lower-case f just above.
        Dim FinancialTotal As Decimal = 0

        'Entertainment
        Dim EntWeeklyTotal As Decimal = 0
        ' The Entertainment sums carry the Ent prefix, but their labels later use lblEntert and
        ' lblEnter. Keep all three spellings in mind when searching.
        Dim EntWeekly As Decimal
        Dim EntFortnightlyTotal As Decimal = 0
        Dim EntFortnightly As Decimal
        Dim EntMonthlyTotal As Decimal = 0
        Dim EntMonthly As Decimal
        Dim EntQuarterlyTotal As Decimal = 0
        Dim EntQuarterly As Decimal
        Dim EntSixMonthlyTotal As Decimal = 0
        Dim EntSixMonthly As Decimal
        Dim EntAnnuallyTotal As Decimal = 0
        Dim EntAnnually As Decimal
        Dim EntTotal As Decimal = 0

        'Personal
        Dim PersWeeklyTotal As Decimal = 0
        ' The Personal sums use the short Pers prefix. Most Personal labels use the full word
        ' Personal.
        Dim PersWeekly As Decimal
        Dim PersFortnightlyTotal As Decimal = 0
        Dim PersFortnightly As Decimal
        Dim PersMonthlyTotal As Decimal = 0
        Dim PersMonthly As Decimal
        Dim PersQuarterlyTotal As Decimal = 0
        Dim PersQuarterly As Decimal
        Dim PersSixMonthlyTotal As Decimal = 0
        Dim PersSixMonthly As Decimal
        Dim PersAnnuallyTotal As Decimal = 0
        Dim PersAnnually As Decimal
        Dim PersTotal As Decimal = 0

        'Transport
        Dim TransWeeklyTotal As Decimal = 0
        ' The Transport sums use the Trans prefix. Nine item blocks feed them, including the ones
        ' that follow the second divider in the Transport section.
        Dim TransWeekly As Decimal
        Dim TransFortnightlyTotal As Decimal = 0
        Dim TransFortnightly As Decimal
        Dim TransMonthlyTotal As Decimal = 0
        Dim TransMonthly As Decimal
        Dim TransQuarterlyTotal As Decimal = 0
        Dim TransQuarterly As Decimal
        Dim TransSixMonthlyTotal As Decimal = 0
        Dim TransSixMonthly As Decimal
        Dim TransAnnuallyTotal As Decimal = 0
        Dim TransAnnually As Decimal
        Dim TransTotal As Decimal = 0

        'Health
        Dim HealthWeeklyTotal As Decimal = 0
        ' The Health sums are fed by seven item blocks: five named items and two custom ones.
        Dim HealthWeekly As Decimal
        Dim HealthFortnightlyTotal As Decimal = 0
        Dim HealthFortnightly As Decimal
        Dim HealthMonthlyTotal As Decimal = 0
        Dim HealthMonthly As Decimal
        Dim HealthQuarterlyTotal As Decimal = 0
        Dim HealthQuarterly As Decimal
        Dim HealthSixMonthlyTotal As Decimal = 0
        Dim HealthSixMonthly As Decimal
        Dim HealthAnnuallyTotal As Decimal = 0
        Dim HealthAnnually As Decimal
        Dim HealthTotal As Decimal = 0

        'Food And Supermarket
        Dim FoodWeeklyTotal As Decimal = 0
        ' The Food sums are fed by seven item blocks. Three of them are custom items.
        Dim FoodWeekly As Decimal
        Dim FoodFortnightlyTotal As Decimal = 0
        Dim FoodFortnightly As Decimal
        Dim FoodMonthlyTotal As Decimal = 0
        Dim FoodMonthly As Decimal
        Dim FoodQuarterlyTotal As Decimal = 0
        Dim FoodQuarterly As Decimal
        Dim FoodSixMonthlyTotal As Decimal = 0
        Dim FoodSixMonthly As Decimal
        Dim FoodAnnuallyTotal As Decimal = 0
        Dim FoodAnnually As Decimal
        ' FoodTotal is the last category total that the grand total needs. The grand total line
        ' reads all nine totals together at the very end of the method.
        Dim FoodTotal As Decimal = 0

        'Period Weekly Total
        Dim PeriodWeeklyTotal As Decimal

        'Period Fortnightly Total
        Dim PeriodFortnightlyTotal As Decimal

        'Period Monthly Total
        Dim PeriodMonthlyTotal As Decimal

        'Period Quarterly Total
        Dim PeriodQuarterlyTotal As Decimal

        'Period Six Monthly Total
        Dim PeriodSixMonthlyTotal As Decimal

        'Period Annually Total
        Dim PeriodAnnuallyTotal As Decimal

        'Grand Total
        Dim GrandTotal As Decimal


        '/////////////////////////////////////////////////////////////////////////////
        '/////////////////////////////////////////////////////////////////////////////
        'CHILDREN/OTHER/HOME/FINANCIAL/ENTERTAINMENT/PERSONAL/TRANSPORT/HEALTH/FOOD****************************************************

        Try
        ' Each item is a pair of controls: a combo whose SelectedIndex picks the payment period,
        ' and a text box holding the amount. In every block, index 0 to 5 stands for weekly,
        ' fortnightly, monthly, quarterly, six monthly and annually, in that order. Any other
        ' index, such as -1 when nothing is selected, matches no branch, and the amount is left
        ' out. The variables are declared above the Try so the sums gathered here stay in scope
        ' for the code after End Try.
        If cboPPClothing.SelectedIndex = 0 Then
            ' This CType call is where a bad entry is caught. If the text cannot be read as a
            ' number, an empty box included, the conversion raises InvalidCastException. Control
            ' then jumps to the Catch and skips every remaining block. Only the branch that
            ' matches converts its text, so a box whose combo has no period selected is never read
            ' and cannot trigger the error.
            ChildrenWeeklyTotal = CType(txtChildrenClothingValue.Text, Decimal)
        ElseIf cboPPClothing.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = CType(txtChildrenClothingValue.Text, Decimal)
        ElseIf cboPPClothing.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = CType(txtChildrenClothingValue.Text, Decimal)
        ElseIf cboPPClothing.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = CType(txtChildrenClothingValue.Text, Decimal)
        ElseIf cboPPClothing.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = CType(txtChildrenClothingValue.Text, Decimal)
        ElseIf cboPPClothing.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = CType(txtChildrenClothingValue.Text, Decimal)
        End If

        ' From the second item on, each block adds into the sum picked by its own combo. Two items
        ' on the same period share one sum: clothing 25 weekly and child care 60 weekly leave
        ' ChildrenWeeklyTotal at 85. Two items on different periods stay apart: clothing 25 weekly
        ' and child care 200 monthly leave 25 in the weekly sum and 200 in the monthly sum.
        If cboPPChildCare.SelectedIndex = 0 Then
            ChildrenWeeklyTotal = ChildrenWeeklyTotal + CType(txtChildrenChildCareValue.Text, Decimal)
        ElseIf cboPPChildCare.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = ChildrenFortnightlyTotal + CType(txtChildrenChildCareValue.Text, Decimal)
        ElseIf cboPPChildCare.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = ChildrenMonthlyTotal + CType(txtChildrenChildCareValue.Text, Decimal)
        ElseIf cboPPChildCare.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = ChildrenQuarterlyTotal + CType(txtChildrenChildCareValue.Text, Decimal)
        ElseIf cboPPChildCare.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = ChildrenSixMonthlyTotal + CType(txtChildrenChildCareValue.Text, Decimal)
        ElseIf cboPPChildCare.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = ChildrenAnnuallyTotal + CType(txtChildrenChildCareValue.Text, Decimal)
        End If


        ' The adding blocks can appear in any order, because addition gives the same sum whatever
        ' the order. The assigning block has to stay first in its category. If this block were
        ' moved above the clothing block, the clothing assignment would overwrite whatever the fee
        ' had just added to the same period.
        If cboCildrenPPEducationFee.SelectedIndex = 0 Then
            ChildrenWeeklyTotal = ChildrenWeeklyTotal + CType(txtChildrenEduFeeValue.Text, Decimal)
        ElseIf cboCildrenPPEducationFee.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = ChildrenFortnightlyTotal + CType(txtChildrenEduFeeValue.Text, Decimal)
        ElseIf cboCildrenPPEducationFee.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = ChildrenMonthlyTotal + CType(txtChildrenEduFeeValue.Text, Decimal)
        ElseIf cboCildrenPPEducationFee.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = ChildrenQuarterlyTotal + CType(txtChildrenEduFeeValue.Text, Decimal)
        ElseIf cboCildrenPPEducationFee.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = ChildrenSixMonthlyTotal + CType(txtChildrenEduFeeValue.Text, Decimal)
        ElseIf cboCildrenPPEducationFee.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = ChildrenAnnuallyTotal + CType(txtChildrenEduFeeValue.Text, Decimal)
        End If

        ' All the branches sit in one If and ElseIf chain, so one amount reaches at most one of
        ' the six sums and never two.
        If cboChildrenPPSport.SelectedIndex = 0 Then
            ChildrenWeeklyTotal = ChildrenWeeklyTotal + CType(txtChildrenSportValue.Text, Decimal)
        ElseIf cboChildrenPPSport.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = ChildrenFortnightlyTotal + CType(txtChildrenSportValue.Text, Decimal)
        ElseIf cboChildrenPPSport.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = ChildrenMonthlyTotal + CType(txtChildrenSportValue.Text, Decimal)
        ElseIf cboChildrenPPSport.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = ChildrenQuarterlyTotal + CType(txtChildrenSportValue.Text, Decimal)
        ElseIf cboChildrenPPSport.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = ChildrenSixMonthlyTotal + CType(txtChildrenSportValue.Text, Decimal)
        ElseIf cboChildrenPPSport.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = ChildrenAnnuallyTotal + CType(txtChildrenSportValue.Text, Decimal)
        End If

        ' The combo's SelectedIndex is read again in each ElseIf test. Nothing in the chain
        ' changes the control, so every test sees the same index, and at most one branch runs.
        If cboChildrenPPAllowances.SelectedIndex = 0 Then
            ChildrenWeeklyTotal = ChildrenWeeklyTotal + CType(txtChildrenAllowancesValue.Text, Decimal)
        ElseIf cboChildrenPPAllowances.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = ChildrenFortnightlyTotal + CType(txtChildrenAllowancesValue.Text, Decimal)
        ElseIf cboChildrenPPAllowances.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = ChildrenMonthlyTotal + CType(txtChildrenAllowancesValue.Text, Decimal)
        ElseIf cboChildrenPPAllowances.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = ChildrenQuarterlyTotal + CType(txtChildrenAllowancesValue.Text, Decimal)
        ElseIf cboChildrenPPAllowances.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = ChildrenSixMonthlyTotal + CType(txtChildrenAllowancesValue.Text, Decimal)
        ElseIf cboChildrenPPAllowances.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = ChildrenAnnuallyTotal + CType(txtChildrenAllowancesValue.Text, Decimal)
        End If


        ' The custom Children items are added the same way as the named ones. Their amounts count
        ' only when a period is chosen in their combo. An amount typed with no period selected is
        ' left out of every total.
        If cboChildrenPPCustomOne.SelectedIndex = 0 Then
            ChildrenWeeklyTotal = ChildrenWeeklyTotal + CType(txtChildrenCustomOneValue.Text, Decimal)
        ElseIf cboChildrenPPCustomOne.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = ChildrenFortnightlyTotal + CType(txtChildrenCustomOneValue.Text, Decimal)
        ElseIf cboChildrenPPCustomOne.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = ChildrenMonthlyTotal + CType(txtChildrenCustomOneValue.Text, Decimal)
        ElseIf cboChildrenPPCustomOne.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = ChildrenQuarterlyTotal + CType(txtChildrenCustomOneValue.Text, Decimal)
        ElseIf cboChildrenPPCustomOne.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = ChildrenSixMonthlyTotal + CType(txtChildrenCustomOneValue.Text, Decimal)
        ElseIf cboChildrenPPCustomOne.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = ChildrenAnnuallyTotal + CType(txtChildrenCustomOneValue.Text, Decimal)
        End If

        ' This is the last Children block. After it the six Children sums are final, and nothing
        ' later in the Try writes to them.
        If cboChildrenPPCustomTwo.SelectedIndex = 0 Then
            ChildrenWeeklyTotal = ChildrenWeeklyTotal + CType(txtChildrenCustomTwoValue.Text, Decimal)
        ElseIf cboChildrenPPCustomTwo.SelectedIndex = 1 Then
            ChildrenFortnightlyTotal = ChildrenFortnightlyTotal + CType(txtChildrenCustomTwoValue.Text, Decimal)
        ElseIf cboChildrenPPCustomTwo.SelectedIndex = 2 Then
            ChildrenMonthlyTotal = ChildrenMonthlyTotal + CType(txtChildrenCustomTwoValue.Text, Decimal)
        ElseIf cboChildrenPPCustomTwo.SelectedIndex = 3 Then
            ChildrenQuarterlyTotal = ChildrenQuarterlyTotal + CType(txtChildrenCustomTwoValue.Text, Decimal)
        ElseIf cboChildrenPPCustomTwo.SelectedIndex = 4 Then
            ChildrenSixMonthlyTotal = ChildrenSixMonthlyTotal + CType(txtChildrenCustomTwoValue.Text, Decimal)
        ElseIf cboChildrenPPCustomTwo.SelectedIndex = 5 Then
            ChildrenAnnuallyTotal = ChildrenAnnuallyTotal + CType(txtChildrenCustomTwoValue.Text, Decimal)
        End If

        ' The Other, Home, Health and Food combos use the cmb prefix. Children and the remaining
        ' categories use cbo.
        If cmbPetCarePP.SelectedIndex = 0 Then
            ' Other category. Pet care is its first item and so assigns. Subscriptions, books,
            ' gifts, donations and the two custom Other items add after it. To add an item to a
            ' category, append another six-branch block that adds into the same six sums. The
            ' scaling and label code reads only those sums, so nothing else needs changing.
            OtherWeeklyTotal = CType(txtPetCareValue.Text, Decimal)
        ElseIf cmbPetCarePP.SelectedIndex = 1 Then
            ' Each branch of this first Other block assigns, so whichever period is chosen, that
            ' one sum takes the pet care amount and the other five keep their zero until later
            ' blocks add to them.
            OtherFortnightlyTotal = CType(txtPetCareValue.Text, Decimal)
        ElseIf cmbPetCarePP.SelectedIndex = 2 Then
            OtherMonthlyTotal = CType(txtPetCareValue.Text, Decimal)
        ElseIf cmbPetCarePP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = CType(txtPetCareValue.Text, Decimal)
        ElseIf cmbPetCarePP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = CType(txtPetCareValue.Text, Decimal)
        ElseIf cmbPetCarePP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = CType(txtPetCareValue.Text, Decimal)
        End If

        ' Example: subscriptions 15 monthly and books 40 quarterly leave OtherMonthlyTotal at 15
        ' and OtherQuarterlyTotal at 40, and the other four Other sums are untouched by either
        ' item.
        If cmbSubscriptionsPP.SelectedIndex = 0 Then
            OtherWeeklyTotal = OtherWeeklyTotal + CType(txtSubscriptionsValue.Text, Decimal)
        ElseIf cmbSubscriptionsPP.SelectedIndex = 1 Then
            OtherFortnightlyTotal = OtherFortnightlyTotal + CType(txtSubscriptionsValue.Text, Decimal)
        ElseIf cmbSubscriptionsPP.SelectedIndex = 2 Then
            OtherMonthlyTotal = OtherMonthlyTotal + CType(txtSubscriptionsValue.Text, Decimal)
        ElseIf cmbSubscriptionsPP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = OtherQuarterlyTotal + CType(txtSubscriptionsValue.Text, Decimal)
        ElseIf cmbSubscriptionsPP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = OtherSixMonthlyTotal + CType(txtSubscriptionsValue.Text, Decimal)
        ElseIf cmbSubscriptionsPP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = OtherAnnuallyTotal + CType(txtSubscriptionsValue.Text, Decimal)
        End If

        If cmbBooksPP.SelectedIndex = 0 Then
            OtherWeeklyTotal = OtherWeeklyTotal + CType(txtBooksValue.Text, Decimal)
        ElseIf cmbBooksPP.SelectedIndex = 1 Then
            OtherFortnightlyTotal = OtherFortnightlyTotal + CType(txtBooksValue.Text, Decimal)
        ElseIf cmbBooksPP.SelectedIndex = 2 Then
            OtherMonthlyTotal = OtherMonthlyTotal + CType(txtBooksValue.Text, Decimal)
        ElseIf cmbBooksPP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = OtherQuarterlyTotal + CType(txtBooksValue.Text, Decimal)
        ElseIf cmbBooksPP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = OtherSixMonthlyTotal + CType(txtBooksValue.Text, Decimal)
        ElseIf cmbBooksPP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = OtherAnnuallyTotal + CType(txtBooksValue.Text, Decimal)
        End If

        If cmbGiftsPP.SelectedIndex = 0 Then
            OtherWeeklyTotal = OtherWeeklyTotal + CType(txtGiftsValue.Text, Decimal)
        ElseIf cmbGiftsPP.SelectedIndex = 1 Then
            OtherFortnightlyTotal = OtherFortnightlyTotal + CType(txtGiftsValue.Text, Decimal)
        ElseIf cmbGiftsPP.SelectedIndex = 2 Then
            OtherMonthlyTotal = OtherMonthlyTotal + CType(txtGiftsValue.Text, Decimal)
        ElseIf cmbGiftsPP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = OtherQuarterlyTotal + CType(txtGiftsValue.Text, Decimal)
        ElseIf cmbGiftsPP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = OtherSixMonthlyTotal + CType(txtGiftsValue.Text, Decimal)
        ElseIf cmbGiftsPP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = OtherAnnuallyTotal + CType(txtGiftsValue.Text, Decimal)
        End If

        If cmbDonationsPP.SelectedIndex = 0 Then
            OtherWeeklyTotal = OtherWeeklyTotal + CType(txtDonationsValue.Text, Decimal)
        ElseIf cmbDonationsPP.SelectedIndex = 1 Then
            OtherFortnightlyTotal = OtherFortnightlyTotal + CType(txtDonationsValue.Text, Decimal)
        ElseIf cmbDonationsPP.SelectedIndex = 2 Then
            OtherMonthlyTotal = OtherMonthlyTotal + CType(txtDonationsValue.Text, Decimal)
        ElseIf cmbDonationsPP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = OtherQuarterlyTotal + CType(txtDonationsValue.Text, Decimal)
        ElseIf cmbDonationsPP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = OtherSixMonthlyTotal + CType(txtDonationsValue.Text, Decimal)
        ElseIf cmbDonationsPP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = OtherAnnuallyTotal + CType(txtDonationsValue.Text, Decimal)
        End If

        If cmbOtherCustOnePP.SelectedIndex = 0 Then
            OtherWeeklyTotal = OtherWeeklyTotal + CType(txtOtherCustOneValue.Text, Decimal)
        ElseIf cmbOtherCustOnePP.SelectedIndex = 1 Then
            OtherFortnightlyTotal = OtherFortnightlyTotal + CType(txtOtherCustOneValue.Text, Decimal)
        ElseIf cmbOtherCustOnePP.SelectedIndex = 2 Then
            OtherMonthlyTotal = OtherMonthlyTotal + CType(txtOtherCustOneValue.Text, Decimal)
        ElseIf cmbOtherCustOnePP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = OtherQuarterlyTotal + CType(txtOtherCustOneValue.Text, Decimal)
        ElseIf cmbOtherCustOnePP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = OtherSixMonthlyTotal + CType(txtOtherCustOneValue.Text, Decimal)
        ElseIf cmbOtherCustOnePP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = OtherAnnuallyTotal + CType(txtOtherCustOneValue.Text, Decimal)
        End If

        ' This is the last Other block. From here on, the six Other sums are only read.
        If cmbOtherCustTwoPP.SelectedIndex = 0 Then
            OtherWeeklyTotal = OtherWeeklyTotal + CType(txtOtherCustTwoValue.Text, Decimal)
        ElseIf cmbOtherCustTwoPP.SelectedIndex = 1 Then
            OtherFortnightlyTotal = OtherFortnightlyTotal + CType(txtOtherCustTwoValue.Text, Decimal)
        ElseIf cmbOtherCustTwoPP.SelectedIndex = 2 Then
            OtherMonthlyTotal = OtherMonthlyTotal + CType(txtOtherCustTwoValue.Text, Decimal)
        ElseIf cmbOtherCustTwoPP.SelectedIndex = 3 Then
            OtherQuarterlyTotal = OtherQuarterlyTotal + CType(txtOtherCustTwoValue.Text, Decimal)
        ElseIf cmbOtherCustTwoPP.SelectedIndex = 4 Then
            OtherSixMonthlyTotal = OtherSixMonthlyTotal + CType(txtOtherCustTwoValue.Text, Decimal)
        ElseIf cmbOtherCustTwoPP.SelectedIndex = 5 Then
            OtherAnnuallyTotal = OtherAnnuallyTotal + CType(txtOtherCustTwoValue.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////
        '////////////////////////////////////////////////////////////////////////////////////////////


        If cmbHomeMortgageOrRentPP.SelectedIndex = 0 Then
            ' Home category. Mortgage or rent is the first item and so assigns. Rates, water,
            ' sewage, refuse, electricity, gas, phones, body corporate, renovations, furniture or
            ' appliances, insurance and garden all add after it. The Insurance box here feeds Home
            ' only. The Insurances box under Transport and the self and partner insurance boxes
            ' under Financial are separate controls, so one amount is never counted in two
            ' categories.
            HomeWeeklyTotal = CType(txtHomeMortgageOrRentValue.Text, Decimal)
        ElseIf cmbHomeMortgageOrRentPP.SelectedIndex = 1 Then
            ' Every branch of this first Home block assigns. The other Home items then add onto
            ' whichever period each of them selects.
            HomeFortnightlyTotal = CType(txtHomeMortgageOrRentValue.Text, Decimal)
        ElseIf cmbHomeMortgageOrRentPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = CType(txtHomeMortgageOrRentValue.Text, Decimal)
        ElseIf cmbHomeMortgageOrRentPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = CType(txtHomeMortgageOrRentValue.Text, Decimal)
        ElseIf cmbHomeMortgageOrRentPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = CType(txtHomeMortgageOrRentValue.Text, Decimal)
        ElseIf cmbHomeMortgageOrRentPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = CType(txtHomeMortgageOrRentValue.Text, Decimal)
        End If

        ' Example: rates of 450 chosen as quarterly go into HomeQuarterlyTotal. That raw 450 is
        ' what the quarterly Home label shows. The scaled quarterly value goes into the Home
        ' yearly total only.
        If cmbCouncilRatesPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtCouncilRatesValue.Text, Decimal)
        ElseIf cmbCouncilRatesPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtCouncilRatesValue.Text, Decimal)
        ElseIf cmbCouncilRatesPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtCouncilRatesValue.Text, Decimal)
        ElseIf cmbCouncilRatesPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtCouncilRatesValue.Text, Decimal)
        ElseIf cmbCouncilRatesPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtCouncilRatesValue.Text, Decimal)
        ElseIf cmbCouncilRatesPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtCouncilRatesValue.Text, Decimal)
        End If

        ' Water, sewage and refuse each have their own period combo. The three utilities can
        ' therefore be entered on different billing cycles and still land in the correct Home
        ' sums.
        If cmbWaterPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtWaterValue.Text, Decimal)
        ElseIf cmbWaterPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtWaterValue.Text, Decimal)
        ElseIf cmbWaterPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtWaterValue.Text, Decimal)
        ElseIf cmbWaterPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtWaterValue.Text, Decimal)
        ElseIf cmbWaterPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtWaterValue.Text, Decimal)
        ElseIf cmbWaterPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtWaterValue.Text, Decimal)
        End If

        If cmbSewagePP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtSewageValue.Text, Decimal)
        ElseIf cmbSewagePP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtSewageValue.Text, Decimal)
        ElseIf cmbSewagePP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtSewageValue.Text, Decimal)
        ElseIf cmbSewagePP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtSewageValue.Text, Decimal)
        ElseIf cmbSewagePP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtSewageValue.Text, Decimal)
        ElseIf cmbSewagePP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtSewageValue.Text, Decimal)
        End If

        If cmbRefusePP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtRefuseValue.Text, Decimal)
        ElseIf cmbRefusePP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtRefuseValue.Text, Decimal)
        ElseIf cmbRefusePP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtRefuseValue.Text, Decimal)
        ElseIf cmbRefusePP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtRefuseValue.Text, Decimal)
        ElseIf cmbRefusePP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtRefuseValue.Text, Decimal)
        ElseIf cmbRefusePP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtRefuseValue.Text, Decimal)
        End If

        ' Electricity and gas are separate blocks. If both are billed on the same period, their
        ' amounts are added into the same Home sum.
        If cmbElectricityPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtElectricityValue.Text, Decimal)
        ElseIf cmbElectricityPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtElectricityValue.Text, Decimal)
        ElseIf cmbElectricityPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtElectricityValue.Text, Decimal)
        ElseIf cmbElectricityPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtElectricityValue.Text, Decimal)
        ElseIf cmbElectricityPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtElectricityValue.Text, Decimal)
        ElseIf cmbElectricityPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtElectricityValue.Text, Decimal)
        End If

        If cmbGasPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtGasValue.Text, Decimal)
        ElseIf cmbGasPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtGasValue.Text, Decimal)
        ElseIf cmbGasPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtGasValue.Text, Decimal)
        ElseIf cmbGasPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtGasValue.Text, Decimal)
        ElseIf cmbGasPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtGasValue.Text, Decimal)
        ElseIf cmbGasPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtGasValue.Text, Decimal)
        End If

        If cmbHomePhonePP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtHomePhoneValue.Text, Decimal)
        ElseIf cmbHomePhonePP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtHomePhoneValue.Text, Decimal)
        ElseIf cmbHomePhonePP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtHomePhoneValue.Text, Decimal)
        ElseIf cmbHomePhonePP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtHomePhoneValue.Text, Decimal)
        ElseIf cmbHomePhonePP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtHomePhoneValue.Text, Decimal)
        ElseIf cmbHomePhonePP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtHomePhoneValue.Text, Decimal)
        End If


        ' The mobile phone for self and the mobile phone for partner are two separate boxes. Both
        ' add into the Home sums, unlike the Personal category, which splits items by self and
        ' partner into its own sums.
        If cmbMobilePhonePP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtMobilePhoneValue.Text, Decimal)
        ElseIf cmbMobilePhonePP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtMobilePhoneValue.Text, Decimal)
        ElseIf cmbMobilePhonePP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtMobilePhoneValue.Text, Decimal)
        ElseIf cmbMobilePhonePP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtMobilePhoneValue.Text, Decimal)
        ElseIf cmbMobilePhonePP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtMobilePhoneValue.Text, Decimal)
        ElseIf cmbMobilePhonePP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtMobilePhoneValue.Text, Decimal)
        End If

        If cmbMobilePhonePartnerPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtMobilePhonePartnerValue.Text, Decimal)
        ElseIf cmbMobilePhonePartnerPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtMobilePhonePartnerValue.Text, Decimal)
        ElseIf cmbMobilePhonePartnerPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtMobilePhonePartnerValue.Text, Decimal)
        ElseIf cmbMobilePhonePartnerPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtMobilePhonePartnerValue.Text, Decimal)
        ElseIf cmbMobilePhonePartnerPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtMobilePhonePartnerValue.Text, Decimal)
        ElseIf cmbMobilePhonePartnerPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtMobilePhonePartnerValue.Text, Decimal)
        End If

        ' Body corporate adds to Home like the other property costs. A zero amount with a period
        ' chosen converts to zero and changes nothing.
        If cmbBodyCorpPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtBodyCorpValue.Text, Decimal)
        ElseIf cmbBodyCorpPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtBodyCorpValue.Text, Decimal)
        ElseIf cmbBodyCorpPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtBodyCorpValue.Text, Decimal)
        ElseIf cmbBodyCorpPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtBodyCorpValue.Text, Decimal)
        ElseIf cmbBodyCorpPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtBodyCorpValue.Text, Decimal)
        ElseIf cmbBodyCorpPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtBodyCorpValue.Text, Decimal)
        End If

        If cmbRenovationsPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtRenovationsValue.Text, Decimal)
        ElseIf cmbRenovationsPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtRenovationsValue.Text, Decimal)
        ElseIf cmbRenovationsPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtRenovationsValue.Text, Decimal)
        ElseIf cmbRenovationsPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtRenovationsValue.Text, Decimal)
        ElseIf cmbRenovationsPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtRenovationsValue.Text, Decimal)
        ElseIf cmbRenovationsPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtRenovationsValue.Text, Decimal)
        End If

        If cmbFurnitureOrAppliancesPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtFurnitureOrAppliancesValue.Text, Decimal)
        ElseIf cmbFurnitureOrAppliancesPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtFurnitureOrAppliancesValue.Text, Decimal)
        ElseIf cmbFurnitureOrAppliancesPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtFurnitureOrAppliancesValue.Text, Decimal)
        ElseIf cmbFurnitureOrAppliancesPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtFurnitureOrAppliancesValue.Text, Decimal)
        ElseIf cmbFurnitureOrAppliancesPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtFurnitureOrAppliancesValue.Text, Decimal)
        ElseIf cmbFurnitureOrAppliancesPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtFurnitureOrAppliancesValue.Text, Decimal)
        End If

        If cmbInsurancePP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtInsuranceValue.Text, Decimal)
        ElseIf cmbInsurancePP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtInsuranceValue.Text, Decimal)
        ElseIf cmbInsurancePP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtInsuranceValue.Text, Decimal)
        ElseIf cmbInsurancePP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtInsuranceValue.Text, Decimal)
        ElseIf cmbInsurancePP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtInsuranceValue.Text, Decimal)
        ElseIf cmbInsurancePP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtInsuranceValue.Text, Decimal)
        End If


        ' Garden is the last Home block. The fifteen Home items end here, and the Home sums are
        ' complete.
        If cmbGardenPP.SelectedIndex = 0 Then
            HomeWeeklyTotal = HomeWeeklyTotal + CType(txtGardenValue.Text, Decimal)
        ElseIf cmbGardenPP.SelectedIndex = 1 Then
            HomeFortnightlyTotal = HomeFortnightlyTotal + CType(txtGardenValue.Text, Decimal)
        ElseIf cmbGardenPP.SelectedIndex = 2 Then
            HomeMonthlyTotal = HomeMonthlyTotal + CType(txtGardenValue.Text, Decimal)
        ElseIf cmbGardenPP.SelectedIndex = 3 Then
            HomeQuarterlyTotal = HomeQuarterlyTotal + CType(txtGardenValue.Text, Decimal)
        ElseIf cmbGardenPP.SelectedIndex = 4 Then
            HomeSixMonthlyTotal = HomeSixMonthlyTotal + CType(txtGardenValue.Text, Decimal)
        ElseIf cmbGardenPP.SelectedIndex = 5 Then
            HomeAnnuallyTotal = HomeAnnuallyTotal + CType(txtGardenValue.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////



        If cboPersonalLoansPP.SelectedIndex = 0 Then
            ' Financial category. Personal loans is the first item and so assigns. Its annual sum
            ' is spelled financialAnnuallyTotal with a lower-case f. Visual Basic names are not
            ' case sensitive, so this is the same variable as FinancialAnnuallyTotal. Declaring a
            ' second variable under either spelling would clash with it.
            FinancialWeeklyTotal = CType(txtPersonalLoansValue.Text, Decimal)
        ElseIf cboPersonalLoansPP.SelectedIndex = 1 Then
            ' Every branch of this first Financial block assigns the loan amount to the one period
            ' chosen. The fortnightly sum here is later scaled and added to FinancialTotal with
            ' the others.
            FinancialFortnightlyTotal = CType(txtPersonalLoansValue.Text, Decimal)
        ElseIf cboPersonalLoansPP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = CType(txtPersonalLoansValue.Text, Decimal)
        ElseIf cboPersonalLoansPP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = CType(txtPersonalLoansValue.Text, Decimal)
        ElseIf cboPersonalLoansPP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = CType(txtPersonalLoansValue.Text, Decimal)
        ElseIf cboPersonalLoansPP.SelectedIndex = 5 Then
            financialAnnuallyTotal = CType(txtPersonalLoansValue.Text, Decimal)
        End If


        ' Credit card amounts add into the Financial sums. In the annual branch they add into the
        ' lower-case annual variable, which is the same variable the loan block assigned.
        If cboCreditCardsPP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtCreditCardsValue.Text, Decimal)
        ElseIf cboCreditCardsPP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtCreditCardsValue.Text, Decimal)
        ElseIf cboCreditCardsPP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtCreditCardsValue.Text, Decimal)
        ElseIf cboCreditCardsPP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtCreditCardsValue.Text, Decimal)
        ElseIf cboCreditCardsPP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtCreditCardsValue.Text, Decimal)
        ElseIf cboCreditCardsPP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtCreditCardsValue.Text, Decimal)
        End If

        If cboBankFeesAndChargesPP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtBankFeesAndChargesValue.Text, Decimal)
        ElseIf cboBankFeesAndChargesPP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtBankFeesAndChargesValue.Text, Decimal)
        ElseIf cboBankFeesAndChargesPP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtBankFeesAndChargesValue.Text, Decimal)
        ElseIf cboBankFeesAndChargesPP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtBankFeesAndChargesValue.Text, Decimal)
        ElseIf cboBankFeesAndChargesPP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtBankFeesAndChargesValue.Text, Decimal)
        ElseIf cboBankFeesAndChargesPP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtBankFeesAndChargesValue.Text, Decimal)
        End If

        ' The tax amounts for self and partner are counted as Financial spending. They therefore
        ' raise both the Financial yearly total and the grand total.
        If cboSelfTaxPP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtSelfTaxValue.Text, Decimal)
        ElseIf cboSelfTaxPP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtSelfTaxValue.Text, Decimal)
        ElseIf cboSelfTaxPP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtSelfTaxValue.Text, Decimal)
        ElseIf cboSelfTaxPP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtSelfTaxValue.Text, Decimal)
        ElseIf cboSelfTaxPP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtSelfTaxValue.Text, Decimal)
        ElseIf cboSelfTaxPP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtSelfTaxValue.Text, Decimal)
        End If

        ' Self insurance adds into Financial only. It is a separate control from the Home and
        ' Transport insurance boxes.
        If cboSelfInsurancePP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtSelfInsuranceValue.Text, Decimal)
        ElseIf cboSelfInsurancePP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtSelfInsuranceValue.Text, Decimal)
        ElseIf cboSelfInsurancePP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtSelfInsuranceValue.Text, Decimal)
        ElseIf cboSelfInsurancePP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtSelfInsuranceValue.Text, Decimal)
        ElseIf cboSelfInsurancePP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtSelfInsuranceValue.Text, Decimal)
        ElseIf cboSelfInsurancePP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtSelfInsuranceValue.Text, Decimal)
        End If

        If cboPartnerTaxPP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtPartnerTaxValue.Text, Decimal)
        ElseIf cboPartnerTaxPP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtPartnerTaxValue.Text, Decimal)
        ElseIf cboPartnerTaxPP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtPartnerTaxValue.Text, Decimal)
        ElseIf cboPartnerTaxPP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtPartnerTaxValue.Text, Decimal)
        ElseIf cboPartnerTaxPP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtPartnerTaxValue.Text, Decimal)
        ElseIf cboPartnerTaxPP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtPartnerTaxValue.Text, Decimal)
        End If

        If cboPartnerInsurancePP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtPartnerInsuranceValue.Text, Decimal)
        ElseIf cboPartnerInsurancePP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtPartnerInsuranceValue.Text, Decimal)
        ElseIf cboPartnerInsurancePP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtPartnerInsuranceValue.Text, Decimal)
        ElseIf cboPartnerInsurancePP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtPartnerInsuranceValue.Text, Decimal)
        ElseIf cboPartnerInsurancePP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtPartnerInsuranceValue.Text, Decimal)
        ElseIf cboPartnerInsurancePP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtPartnerInsuranceValue.Text, Decimal)
        End If

        ' The two custom Financial items add just like the fixed ones. After the second of them,
        ' the Financial sums are complete.
        If cboFinanCustOnePP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtFinanCustOneValue.Text, Decimal)
        ElseIf cboFinanCustOnePP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtFinanCustOneValue.Text, Decimal)
        ElseIf cboFinanCustOnePP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtFinanCustOneValue.Text, Decimal)
        ElseIf cboFinanCustOnePP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtFinanCustOneValue.Text, Decimal)
        ElseIf cboFinanCustOnePP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtFinanCustOneValue.Text, Decimal)
        ElseIf cboFinanCustOnePP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtFinanCustOneValue.Text, Decimal)
        End If

        If cboFinanCustTwoPP.SelectedIndex = 0 Then
            FinancialWeeklyTotal = FinancialWeeklyTotal + CType(txtFinanCustTwoValue.Text, Decimal)
        ElseIf cboFinanCustTwoPP.SelectedIndex = 1 Then
            FinancialFortnightlyTotal = FinancialFortnightlyTotal + CType(txtFinanCustTwoValue.Text, Decimal)
        ElseIf cboFinanCustTwoPP.SelectedIndex = 2 Then
            FinancialMonthlyTotal = FinancialMonthlyTotal + CType(txtFinanCustTwoValue.Text, Decimal)
        ElseIf cboFinanCustTwoPP.SelectedIndex = 3 Then
            FinancialQuarterlyTotal = FinancialQuarterlyTotal + CType(txtFinanCustTwoValue.Text, Decimal)
        ElseIf cboFinanCustTwoPP.SelectedIndex = 4 Then
            FinancialSixMonthlyTotal = FinancialSixMonthlyTotal + CType(txtFinanCustTwoValue.Text, Decimal)
        ElseIf cboFinanCustTwoPP.SelectedIndex = 5 Then
            financialAnnuallyTotal = financialAnnuallyTotal + CType(txtFinanCustTwoValue.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////


        If cboRestaurantsBarsPP.SelectedIndex = 0 Then
            ' Entertainment category. Restaurants and bars is the first item and so assigns. Its
            ' sums use the short Ent prefix, and a search for "Entertainment" will not find them.
            EntWeeklyTotal = CType(txtRestaurantsBarsValue.Text, Decimal)
        ElseIf cboRestaurantsBarsPP.SelectedIndex = 1 Then
            ' This is the fortnightly branch of the assigning Entertainment block. Only the sum
            ' for the chosen period takes the restaurants amount.
            EntFortnightlyTotal = CType(txtRestaurantsBarsValue.Text, Decimal)
        ElseIf cboRestaurantsBarsPP.SelectedIndex = 2 Then
            EntMonthlyTotal = CType(txtRestaurantsBarsValue.Text, Decimal)
        ElseIf cboRestaurantsBarsPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = CType(txtRestaurantsBarsValue.Text, Decimal)
        ElseIf cboRestaurantsBarsPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = CType(txtRestaurantsBarsValue.Text, Decimal)
        ElseIf cboRestaurantsBarsPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = CType(txtRestaurantsBarsValue.Text, Decimal)
        End If


        If cboConcertsTheatersPP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtConcertsTheatersValue.Text, Decimal)
        ElseIf cboConcertsTheatersPP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtConcertsTheatersValue.Text, Decimal)
        ElseIf cboConcertsTheatersPP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtConcertsTheatersValue.Text, Decimal)
        ElseIf cboConcertsTheatersPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtConcertsTheatersValue.Text, Decimal)
        ElseIf cboConcertsTheatersPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtConcertsTheatersValue.Text, Decimal)
        ElseIf cboConcertsTheatersPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtConcertsTheatersValue.Text, Decimal)
        End If

        If cboMoviesVideosPP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtMoviesVideosValue.Text, Decimal)
        ElseIf cboMoviesVideosPP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtMoviesVideosValue.Text, Decimal)
        ElseIf cboMoviesVideosPP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtMoviesVideosValue.Text, Decimal)
        ElseIf cboMoviesVideosPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtMoviesVideosValue.Text, Decimal)
        ElseIf cboMoviesVideosPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtMoviesVideosValue.Text, Decimal)
        ElseIf cboMoviesVideosPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtMoviesVideosValue.Text, Decimal)
        End If

        ' The text boxes for this item and the next two end in Values, with an s, rather than
        ' Value. Match those names exactly when editing.
        If cboCDsDVDsPP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtCDsDVDsValues.Text, Decimal)
        ElseIf cboCDsDVDsPP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtCDsDVDsValues.Text, Decimal)
        ElseIf cboCDsDVDsPP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtCDsDVDsValues.Text, Decimal)
        ElseIf cboCDsDVDsPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtCDsDVDsValues.Text, Decimal)
        ElseIf cboCDsDVDsPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtCDsDVDsValues.Text, Decimal)
        ElseIf cboCDsDVDsPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtCDsDVDsValues.Text, Decimal)
        End If

        If cboSportsFitnessPP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtSportsFitnessValues.Text, Decimal)
        ElseIf cboSportsFitnessPP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtSportsFitnessValues.Text, Decimal)
        ElseIf cboSportsFitnessPP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtSportsFitnessValues.Text, Decimal)
        ElseIf cboSportsFitnessPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtSportsFitnessValues.Text, Decimal)
        ElseIf cboSportsFitnessPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtSportsFitnessValues.Text, Decimal)
        ElseIf cboSportsFitnessPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtSportsFitnessValues.Text, Decimal)
        End If

        If cboClubsHobbiesPP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtClubsHobbiesValues.Text, Decimal)
        ElseIf cboClubsHobbiesPP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtClubsHobbiesValues.Text, Decimal)
        ElseIf cboClubsHobbiesPP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtClubsHobbiesValues.Text, Decimal)
        ElseIf cboClubsHobbiesPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtClubsHobbiesValues.Text, Decimal)
        ElseIf cboClubsHobbiesPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtClubsHobbiesValues.Text, Decimal)
        ElseIf cboClubsHobbiesPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtClubsHobbiesValues.Text, Decimal)
        End If

        If cboEnterCusOnePP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtEnterCusOneValue.Text, Decimal)
        ElseIf cboEnterCusOnePP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtEnterCusOneValue.Text, Decimal)
        ElseIf cboEnterCusOnePP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtEnterCusOneValue.Text, Decimal)
        ElseIf cboEnterCusOnePP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtEnterCusOneValue.Text, Decimal)
        ElseIf cboEnterCusOnePP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtEnterCusOneValue.Text, Decimal)
        ElseIf cboEnterCusOnePP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtEnterCusOneValue.Text, Decimal)
        End If

        ' This is the last Entertainment block. The eight Entertainment items all feed the Ent
        ' sums.
        If cboEnterCusTwoPP.SelectedIndex = 0 Then
            EntWeeklyTotal = EntWeeklyTotal + CType(txtEnterCusTwoValue.Text, Decimal)
        ElseIf cboEnterCusTwoPP.SelectedIndex = 1 Then
            EntFortnightlyTotal = EntFortnightlyTotal + CType(txtEnterCusTwoValue.Text, Decimal)
        ElseIf cboEnterCusTwoPP.SelectedIndex = 2 Then
            EntMonthlyTotal = EntMonthlyTotal + CType(txtEnterCusTwoValue.Text, Decimal)
        ElseIf cboEnterCusTwoPP.SelectedIndex = 3 Then
            EntQuarterlyTotal = EntQuarterlyTotal + CType(txtEnterCusTwoValue.Text, Decimal)
        ElseIf cboEnterCusTwoPP.SelectedIndex = 4 Then
            EntSixMonthlyTotal = EntSixMonthlyTotal + CType(txtEnterCusTwoValue.Text, Decimal)
        ElseIf cboEnterCusTwoPP.SelectedIndex = 5 Then
            EntAnnuallyTotal = EntAnnuallyTotal + CType(txtEnterCusTwoValue.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////

        If cboRegistrationPP.SelectedIndex = 0 Then
            ' Transport category. Registration is the first item and so assigns. Insurances,
            ' associations, maintenance, petrol and oil, and repayments add after it.
            TransWeeklyTotal = CType(txtRegistrationValue.Text, Decimal)
        ElseIf cboRegistrationPP.SelectedIndex = 1 Then
            ' This is the fortnightly branch of the assigning Transport block. Registration sets
            ' the sum for its period, and every later Transport item adds on top of it.
            TransFortnightlyTotal = CType(txtRegistrationValue.Text, Decimal)
        ElseIf cboRegistrationPP.SelectedIndex = 2 Then
            TransMonthlyTotal = CType(txtRegistrationValue.Text, Decimal)
        ElseIf cboRegistrationPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = CType(txtRegistrationValue.Text, Decimal)
        ElseIf cboRegistrationPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = CType(txtRegistrationValue.Text, Decimal)
        ElseIf cboRegistrationPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = CType(txtRegistrationValue.Text, Decimal)
        End If


        If cboInsurancesPP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtInsurancesValue.Text, Decimal)
        ElseIf cboInsurancesPP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtInsurancesValue.Text, Decimal)
        ElseIf cboInsurancesPP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtInsurancesValue.Text, Decimal)
        ElseIf cboInsurancesPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtInsurancesValue.Text, Decimal)
        ElseIf cboInsurancesPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtInsurancesValue.Text, Decimal)
        ElseIf cboInsurancesPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtInsurancesValue.Text, Decimal)
        End If

        If cboAssociationsPP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtAssociationsValue.Text, Decimal)
        ElseIf cboAssociationsPP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtAssociationsValue.Text, Decimal)
        ElseIf cboAssociationsPP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtAssociationsValue.Text, Decimal)
        ElseIf cboAssociationsPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtAssociationsValue.Text, Decimal)
        ElseIf cboAssociationsPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtAssociationsValue.Text, Decimal)
        ElseIf cboAssociationsPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtAssociationsValue.Text, Decimal)
        End If

        ' Example: maintenance 600 six monthly and petrol 70 weekly put 600 into
        ' TransSixMonthlyTotal and 70 into TransWeeklyTotal.
        If cboMaintenancePP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtMaintenanceValue.Text, Decimal)
        ElseIf cboMaintenancePP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtMaintenanceValue.Text, Decimal)
        ElseIf cboMaintenancePP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtMaintenanceValue.Text, Decimal)
        ElseIf cboMaintenancePP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtMaintenanceValue.Text, Decimal)
        ElseIf cboMaintenancePP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtMaintenanceValue.Text, Decimal)
        ElseIf cboMaintenancePP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtMaintenanceValue.Text, Decimal)
        End If

        If cboPetrolOilPP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtPetrolOilValue.Text, Decimal)
        ElseIf cboPetrolOilPP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtPetrolOilValue.Text, Decimal)
        ElseIf cboPetrolOilPP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtPetrolOilValue.Text, Decimal)
        ElseIf cboPetrolOilPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtPetrolOilValue.Text, Decimal)
        ElseIf cboPetrolOilPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtPetrolOilValue.Text, Decimal)
        ElseIf cboPetrolOilPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtPetrolOilValue.Text, Decimal)
        End If

        ' Repayments is the last item before the divider. The Transport sums keep growing past it.
        If cboRepaymentsPP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtRepaymentsValue.Text, Decimal)
        ElseIf cboRepaymentsPP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtRepaymentsValue.Text, Decimal)
        ElseIf cboRepaymentsPP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtRepaymentsValue.Text, Decimal)
        ElseIf cboRepaymentsPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtRepaymentsValue.Text, Decimal)
        ElseIf cboRepaymentsPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtRepaymentsValue.Text, Decimal)
        ElseIf cboRepaymentsPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtRepaymentsValue.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////

        If cboPublicTransportPP.SelectedIndex = 0 Then
            ' Public transport and the two custom transport items still add into the Transport
            ' sums, even though the divider above might suggest a new category starts here.
            TransWeeklyTotal = TransWeeklyTotal + CType(txtPublicTransportValue.Text, Decimal)
        ElseIf cboPublicTransportPP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtPublicTransportValue.Text, Decimal)
        ElseIf cboPublicTransportPP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtPublicTransportValue.Text, Decimal)
        ElseIf cboPublicTransportPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtPublicTransportValue.Text, Decimal)
        ElseIf cboPublicTransportPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtPublicTransportValue.Text, Decimal)
        ElseIf cboPublicTransportPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtPublicTransportValue.Text, Decimal)
        End If

        ' The custom transport combos and boxes use CatOne and CatTwo in their names rather than
        ' the Cust wording used in other categories.
        If cboTransportCatOnePP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtTransportCatOneValue.Text, Decimal)
        ElseIf cboTransportCatOnePP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtTransportCatOneValue.Text, Decimal)
        ElseIf cboTransportCatOnePP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtTransportCatOneValue.Text, Decimal)
        ElseIf cboTransportCatOnePP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtTransportCatOneValue.Text, Decimal)
        ElseIf cboTransportCatOnePP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtTransportCatOneValue.Text, Decimal)
        ElseIf cboTransportCatOnePP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtTransportCatOneValue.Text, Decimal)
        End If

        If cboTransportCatTwoPP.SelectedIndex = 0 Then
            TransWeeklyTotal = TransWeeklyTotal + CType(txtTransportCatTwoValue.Text, Decimal)
        ElseIf cboTransportCatTwoPP.SelectedIndex = 1 Then
            TransFortnightlyTotal = TransFortnightlyTotal + CType(txtTransportCatTwoValue.Text, Decimal)
        ElseIf cboTransportCatTwoPP.SelectedIndex = 2 Then
            TransMonthlyTotal = TransMonthlyTotal + CType(txtTransportCatTwoValue.Text, Decimal)
        ElseIf cboTransportCatTwoPP.SelectedIndex = 3 Then
            TransQuarterlyTotal = TransQuarterlyTotal + CType(txtTransportCatTwoValue.Text, Decimal)
        ElseIf cboTransportCatTwoPP.SelectedIndex = 4 Then
            TransSixMonthlyTotal = TransSixMonthlyTotal + CType(txtTransportCatTwoValue.Text, Decimal)
        ElseIf cboTransportCatTwoPP.SelectedIndex = 5 Then
            TransAnnuallyTotal = TransAnnuallyTotal + CType(txtTransportCatTwoValue.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////
        '////////////////////////////////////////////////////////////////////////////////////////////

        If cboSelfClothingShoes.SelectedIndex = 0 Then
            ' Personal category. Self clothing and shoes is the first item and so assigns. The
            ' combos and text boxes in this category do not use the PP and Value name endings
            ' found elsewhere. A search on those endings will miss them.
            PersWeeklyTotal = CType(txtSelfClothingShoes.Text, Decimal)
        ElseIf cboSelfClothingShoes.SelectedIndex = 1 Then
            ' This is the fortnightly branch of the assigning Personal block. It takes the self
            ' clothing amount for the fortnightly sum only.
            PersFortnightlyTotal = CType(txtSelfClothingShoes.Text, Decimal)
        ElseIf cboSelfClothingShoes.SelectedIndex = 2 Then
            PersMonthlyTotal = CType(txtSelfClothingShoes.Text, Decimal)
        ElseIf cboSelfClothingShoes.SelectedIndex = 3 Then
            PersQuarterlyTotal = CType(txtSelfClothingShoes.Text, Decimal)
        ElseIf cboSelfClothingShoes.SelectedIndex = 4 Then
            PersSixMonthlyTotal = CType(txtSelfClothingShoes.Text, Decimal)
        ElseIf cboSelfClothingShoes.SelectedIndex = 5 Then
            PersAnnuallyTotal = CType(txtSelfClothingShoes.Text, Decimal)
        End If

        ' From here every Personal block adds. Hair care and toiletries for self have their own
        ' boxes and periods.
        If cboSelfHairCare.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtSelfHairCare.Text, Decimal)
        ElseIf cboSelfHairCare.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtSelfHairCare.Text, Decimal)
        ElseIf cboSelfHairCare.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtSelfHairCare.Text, Decimal)
        ElseIf cboSelfHairCare.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtSelfHairCare.Text, Decimal)
        ElseIf cboSelfHairCare.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtSelfHairCare.Text, Decimal)
        ElseIf cboSelfHairCare.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtSelfHairCare.Text, Decimal)
        End If

        If cboSelfToiletries.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtSelfToiletries.Text, Decimal)
        ElseIf cboSelfToiletries.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtSelfToiletries.Text, Decimal)
        ElseIf cboSelfToiletries.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtSelfToiletries.Text, Decimal)
        ElseIf cboSelfToiletries.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtSelfToiletries.Text, Decimal)
        ElseIf cboSelfToiletries.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtSelfToiletries.Text, Decimal)
        ElseIf cboSelfToiletries.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtSelfToiletries.Text, Decimal)
        End If

        ' The partner items add into the same Pers sums as the self items. The Personal labels
        ' therefore show the combined figure for both.
        If cboPartnerClothingShoes.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtPartnerClothingShoes.Text, Decimal)
        ElseIf cboPartnerClothingShoes.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtPartnerClothingShoes.Text, Decimal)
        ElseIf cboPartnerClothingShoes.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtPartnerClothingShoes.Text, Decimal)
        ElseIf cboPartnerClothingShoes.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtPartnerClothingShoes.Text, Decimal)
        ElseIf cboPartnerClothingShoes.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtPartnerClothingShoes.Text, Decimal)
        ElseIf cboPartnerClothingShoes.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtPartnerClothingShoes.Text, Decimal)
        End If

        If cboPartnerHairCare.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtPartnerHairCare.Text, Decimal)
        ElseIf cboPartnerHairCare.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtPartnerHairCare.Text, Decimal)
        ElseIf cboPartnerHairCare.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtPartnerHairCare.Text, Decimal)
        ElseIf cboPartnerHairCare.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtPartnerHairCare.Text, Decimal)
        ElseIf cboPartnerHairCare.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtPartnerHairCare.Text, Decimal)
        ElseIf cboPartnerHairCare.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtPartnerHairCare.Text, Decimal)
        End If

        If cboPartnerToiletriesCosmetics.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtPartnerToiletriesCosmetics.Text, Decimal)
        ElseIf cboPartnerToiletriesCosmetics.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtPartnerToiletriesCosmetics.Text, Decimal)
        ElseIf cboPartnerToiletriesCosmetics.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtPartnerToiletriesCosmetics.Text, Decimal)
        ElseIf cboPartnerToiletriesCosmetics.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtPartnerToiletriesCosmetics.Text, Decimal)
        ElseIf cboPartnerToiletriesCosmetics.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtPartnerToiletriesCosmetics.Text, Decimal)
        ElseIf cboPartnerToiletriesCosmetics.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtPartnerToiletriesCosmetics.Text, Decimal)
        End If

        ' The custom Personal combos follow the naming cboCustomePP...Pers, and the boxes follow
        ' txtCustom...ValuePers. Both differ from the custom naming used in the other categories.
        If cboCustomePPOnePers.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtCustomOneValuePers.Text, Decimal)
        ElseIf cboCustomePPOnePers.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtCustomOneValuePers.Text, Decimal)
        ElseIf cboCustomePPOnePers.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtCustomOneValuePers.Text, Decimal)
        ElseIf cboCustomePPOnePers.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtCustomOneValuePers.Text, Decimal)
        ElseIf cboCustomePPOnePers.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtCustomOneValuePers.Text, Decimal)
        ElseIf cboCustomePPOnePers.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtCustomOneValuePers.Text, Decimal)
        End If

        ' This is the last Personal block. After it the Pers sums are final.
        If cboCustomePPTwoPers.SelectedIndex = 0 Then
            PersWeeklyTotal = PersWeeklyTotal + CType(txtCustomTwoValuePers.Text, Decimal)
        ElseIf cboCustomePPTwoPers.SelectedIndex = 1 Then
            PersFortnightlyTotal = PersFortnightlyTotal + CType(txtCustomTwoValuePers.Text, Decimal)
        ElseIf cboCustomePPTwoPers.SelectedIndex = 2 Then
            PersMonthlyTotal = PersMonthlyTotal + CType(txtCustomTwoValuePers.Text, Decimal)
        ElseIf cboCustomePPTwoPers.SelectedIndex = 3 Then
            PersQuarterlyTotal = PersQuarterlyTotal + CType(txtCustomTwoValuePers.Text, Decimal)
        ElseIf cboCustomePPTwoPers.SelectedIndex = 4 Then
            PersSixMonthlyTotal = PersSixMonthlyTotal + CType(txtCustomTwoValuePers.Text, Decimal)
        ElseIf cboCustomePPTwoPers.SelectedIndex = 5 Then
            PersAnnuallyTotal = PersAnnuallyTotal + CType(txtCustomTwoValuePers.Text, Decimal)
        End If

        '////////////////////////////////////////////////////////////////////////////////////////////

        If cmbDocPP.SelectedIndex = 0 Then
            ' Health category. The doctor item is first and so assigns. Dentist, optometrist,
            ' specialist, pharmacy and the two custom health items add after it.
            HealthWeeklyTotal = CType(txtDocValue.Text, Decimal)
        ElseIf cmbDocPP.SelectedIndex = 1 Then
            ' This is the fortnightly branch of the assigning Health block. Only the doctor amount
            ' can land here as the first entry.
            HealthFortnightlyTotal = CType(txtDocValue.Text, Decimal)
        ElseIf cmbDocPP.SelectedIndex = 2 Then
            HealthMonthlyTotal = CType(txtDocValue.Text, Decimal)
        ElseIf cmbDocPP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = CType(txtDocValue.Text, Decimal)
        ElseIf cmbDocPP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = CType(txtDocValue.Text, Decimal)
        ElseIf cmbDocPP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = CType(txtDocValue.Text, Decimal)
        End If

        ' From the dentist block on, every Health item adds into the sum picked by its own combo.
        If cmbDentistPP.SelectedIndex = 0 Then
            HealthWeeklyTotal = HealthWeeklyTotal + CType(txtDentistValue.Text, Decimal)
        ElseIf cmbDentistPP.SelectedIndex = 1 Then
            HealthFortnightlyTotal = HealthFortnightlyTotal + CType(txtDentistValue.Text, Decimal)
        ElseIf cmbDentistPP.SelectedIndex = 2 Then
            HealthMonthlyTotal = HealthMonthlyTotal + CType(txtDentistValue.Text, Decimal)
        ElseIf cmbDentistPP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = HealthQuarterlyTotal + CType(txtDentistValue.Text, Decimal)
        ElseIf cmbDentistPP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = HealthSixMonthlyTotal + CType(txtDentistValue.Text, Decimal)
        ElseIf cmbDentistPP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = HealthAnnuallyTotal + CType(txtDentistValue.Text, Decimal)
        End If

        If cmbOptometristPP.SelectedIndex = 0 Then
            HealthWeeklyTotal = HealthWeeklyTotal + CType(txtOptometristValue.Text, Decimal)
        ElseIf cmbOptometristPP.SelectedIndex = 1 Then
            HealthFortnightlyTotal = HealthFortnightlyTotal + CType(txtOptometristValue.Text, Decimal)
        ElseIf cmbOptometristPP.SelectedIndex = 2 Then
            HealthMonthlyTotal = HealthMonthlyTotal + CType(txtOptometristValue.Text, Decimal)
        ElseIf cmbOptometristPP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = HealthQuarterlyTotal + CType(txtOptometristValue.Text, Decimal)
        ElseIf cmbOptometristPP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = HealthSixMonthlyTotal + CType(txtOptometristValue.Text, Decimal)
        ElseIf cmbOptometristPP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = HealthAnnuallyTotal + CType(txtOptometristValue.Text, Decimal)
        End If

        If cmbSpecialistPP.SelectedIndex = 0 Then
            HealthWeeklyTotal = HealthWeeklyTotal + CType(txtSpecialistValue.Text, Decimal)
        ElseIf cmbSpecialistPP.SelectedIndex = 1 Then
            HealthFortnightlyTotal = HealthFortnightlyTotal + CType(txtSpecialistValue.Text, Decimal)
        ElseIf cmbSpecialistPP.SelectedIndex = 2 Then
            HealthMonthlyTotal = HealthMonthlyTotal + CType(txtSpecialistValue.Text, Decimal)
        ElseIf cmbSpecialistPP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = HealthQuarterlyTotal + CType(txtSpecialistValue.Text, Decimal)
        ElseIf cmbSpecialistPP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = HealthSixMonthlyTotal + CType(txtSpecialistValue.Text, Decimal)
        ElseIf cmbSpecialistPP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = HealthAnnuallyTotal + CType(txtSpecialistValue.Text, Decimal)
        End If

        If cmbPharmacyPP.SelectedIndex = 0 Then
            HealthWeeklyTotal = HealthWeeklyTotal + CType(txtPharmacyValue.Text, Decimal)
        ElseIf cmbPharmacyPP.SelectedIndex = 1 Then
            HealthFortnightlyTotal = HealthFortnightlyTotal + CType(txtPharmacyValue.Text, Decimal)
        ElseIf cmbPharmacyPP.SelectedIndex = 2 Then
            HealthMonthlyTotal = HealthMonthlyTotal + CType(txtPharmacyValue.Text, Decimal)
        ElseIf cmbPharmacyPP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = HealthQuarterlyTotal + CType(txtPharmacyValue.Text, Decimal)
        ElseIf cmbPharmacyPP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = HealthSixMonthlyTotal + CType(txtPharmacyValue.Text, Decimal)
        ElseIf cmbPharmacyPP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = HealthAnnuallyTotal + CType(txtPharmacyValue.Text, Decimal)
        End If

        ' The two custom Health items use CustCat in their control names. They add into the Health
        ' sums like the fixed items do.
        If cmbHealthCustCatOnePP.SelectedIndex = 0 Then
            HealthWeeklyTotal = HealthWeeklyTotal + CType(txtHealthCustCatOneValue.Text, Decimal)
        ElseIf cmbHealthCustCatOnePP.SelectedIndex = 1 Then
            HealthFortnightlyTotal = HealthFortnightlyTotal + CType(txtHealthCustCatOneValue.Text, Decimal)
        ElseIf cmbHealthCustCatOnePP.SelectedIndex = 2 Then
            HealthMonthlyTotal = HealthMonthlyTotal + CType(txtHealthCustCatOneValue.Text, Decimal)
        ElseIf cmbHealthCustCatOnePP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = HealthQuarterlyTotal + CType(txtHealthCustCatOneValue.Text, Decimal)
        ElseIf cmbHealthCustCatOnePP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = HealthSixMonthlyTotal + CType(txtHealthCustCatOneValue.Text, Decimal)
        ElseIf cmbHealthCustCatOnePP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = HealthAnnuallyTotal + CType(txtHealthCustCatOneValue.Text, Decimal)
        End If

        If cmbHealthCustCatTwoPP.SelectedIndex = 0 Then
            HealthWeeklyTotal = HealthWeeklyTotal + CType(txtHealthCustCatTwoValue.Text, Decimal)
        ElseIf cmbHealthCustCatTwoPP.SelectedIndex = 1 Then
            HealthFortnightlyTotal = HealthFortnightlyTotal + CType(txtHealthCustCatTwoValue.Text, Decimal)
        ElseIf cmbHealthCustCatTwoPP.SelectedIndex = 2 Then
            HealthMonthlyTotal = HealthMonthlyTotal + CType(txtHealthCustCatTwoValue.Text, Decimal)
        ElseIf cmbHealthCustCatTwoPP.SelectedIndex = 3 Then
            HealthQuarterlyTotal = HealthQuarterlyTotal + CType(txtHealthCustCatTwoValue.Text, Decimal)
        ElseIf cmbHealthCustCatTwoPP.SelectedIndex = 4 Then
            HealthSixMonthlyTotal = HealthSixMonthlyTotal + CType(txtHealthCustCatTwoValue.Text, Decimal)
        ElseIf cmbHealthCustCatTwoPP.SelectedIndex = 5 Then
            HealthAnnuallyTotal = HealthAnnuallyTotal + CType(txtHealthCustCatTwoValue.Text, Decimal)
        End If


        If cmbSupermarketPP.SelectedIndex = 0 Then
            ' Food category. Supermarket is the first item and so assigns. This category has three
            ' custom items, where the others have two. All of them add into the same six Food
            ' sums.
            FoodWeeklyTotal = CType(txtSupermarketValue.Text, Decimal)
        ElseIf cmbSupermarketPP.SelectedIndex = 1 Then
            ' This is the fortnightly branch of the assigning Food block. The supermarket amount
            ' sets the sum for that period.
            FoodFortnightlyTotal = CType(txtSupermarketValue.Text, Decimal)
        ElseIf cmbSupermarketPP.SelectedIndex = 2 Then
            FoodMonthlyTotal = CType(txtSupermarketValue.Text, Decimal)
        ElseIf cmbSupermarketPP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = CType(txtSupermarketValue.Text, Decimal)
        ElseIf cmbSupermarketPP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = CType(txtSupermarketValue.Text, Decimal)
        ElseIf cmbSupermarketPP.SelectedIndex = 5 Then
            FoodAnnuallyTotal = CType(txtSupermarketValue.Text, Decimal)
        End If

        ' Fruit and vegetables, butcher and alcohol add into the Food sums, so alcohol is counted
        ' as Food spending in every total.
        If cmbFruitVegetablesPP.SelectedIndex = 0 Then
            FoodWeeklyTotal = FoodWeeklyTotal + CType(txtFruitVegetablesValue.Text, Decimal)
        ElseIf cmbFruitVegetablesPP.SelectedIndex = 1 Then
            FoodFortnightlyTotal = FoodFortnightlyTotal + CType(txtFruitVegetablesValue.Text, Decimal)
        ElseIf cmbFruitVegetablesPP.SelectedIndex = 2 Then
            FoodMonthlyTotal = FoodMonthlyTotal + CType(txtFruitVegetablesValue.Text, Decimal)
        ElseIf cmbFruitVegetablesPP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = FoodQuarterlyTotal + CType(txtFruitVegetablesValue.Text, Decimal)
        ElseIf cmbFruitVegetablesPP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = FoodSixMonthlyTotal + CType(txtFruitVegetablesValue.Text, Decimal)
        ElseIf cmbFruitVegetablesPP.SelectedIndex = 5 Then
            FoodAnnuallyTotal = FoodAnnuallyTotal + CType(txtFruitVegetablesValue.Text, Decimal)
        End If

        If cmbButcherPP.SelectedIndex = 0 Then
            FoodWeeklyTotal = FoodWeeklyTotal + CType(txtButcherValue.Text, Decimal)
        ElseIf cmbButcherPP.SelectedIndex = 1 Then
            FoodFortnightlyTotal = FoodFortnightlyTotal + CType(txtButcherValue.Text, Decimal)
        ElseIf cmbButcherPP.SelectedIndex = 2 Then
            FoodMonthlyTotal = FoodMonthlyTotal + CType(txtButcherValue.Text, Decimal)
        ElseIf cmbButcherPP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = FoodQuarterlyTotal + CType(txtButcherValue.Text, Decimal)
        ElseIf cmbButcherPP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = FoodSixMonthlyTotal + CType(txtButcherValue.Text, Decimal)
        ElseIf cmbButcherPP.SelectedIndex = 5 Then
            FoodAnnuallyTotal = FoodAnnuallyTotal + CType(txtButcherValue.Text, Decimal)
        End If

        If cmbAlcoholPP.SelectedIndex = 0 Then
            FoodWeeklyTotal = FoodWeeklyTotal + CType(txtAlcoholValue.Text, Decimal)
        ElseIf cmbAlcoholPP.SelectedIndex = 1 Then
            FoodFortnightlyTotal = FoodFortnightlyTotal + CType(txtAlcoholValue.Text, Decimal)
        ElseIf cmbAlcoholPP.SelectedIndex = 2 Then
            FoodMonthlyTotal = FoodMonthlyTotal + CType(txtAlcoholValue.Text, Decimal)
        ElseIf cmbAlcoholPP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = FoodQuarterlyTotal + CType(txtAlcoholValue.Text, Decimal)
        ElseIf cmbAlcoholPP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = FoodSixMonthlyTotal + CType(txtAlcoholValue.Text, Decimal)
        ElseIf cmbAlcoholPP.SelectedIndex = 5 Then
            FoodAnnuallyTotal = FoodAnnuallyTotal + CType(txtAlcoholValue.Text, Decimal)
        End If

        If cmbFoodCustOnePP.SelectedIndex = 0 Then
            FoodWeeklyTotal = FoodWeeklyTotal + CType(txtFoodCustOneValue.Text, Decimal)
        ElseIf cmbFoodCustOnePP.SelectedIndex = 1 Then
            FoodFortnightlyTotal = FoodFortnightlyTotal + CType(txtFoodCustOneValue.Text, Decimal)
        ElseIf cmbFoodCustOnePP.SelectedIndex = 2 Then
            FoodMonthlyTotal = FoodMonthlyTotal + CType(txtFoodCustOneValue.Text, Decimal)
        ElseIf cmbFoodCustOnePP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = FoodQuarterlyTotal + CType(txtFoodCustOneValue.Text, Decimal)
        ElseIf cmbFoodCustOnePP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = FoodSixMonthlyTotal + CType(txtFoodCustOneValue.Text, Decimal)
        ElseIf cmbFoodCustOnePP.SelectedIndex = 5 Then
            FoodAnnuallyTotal = FoodAnnuallyTotal + CType(txtFoodCustOneValue.Text, Decimal)
        End If

        If cmbFoodCustTwoPP.SelectedIndex = 0 Then
            FoodWeeklyTotal = FoodWeeklyTotal + CType(txtFoodCustTwoValue.Text, Decimal)
        ElseIf cmbFoodCustTwoPP.SelectedIndex = 1 Then
            FoodFortnightlyTotal = FoodFortnightlyTotal + CType(txtFoodCustTwoValue.Text, Decimal)
        ElseIf cmbFoodCustTwoPP.SelectedIndex = 2 Then
            FoodMonthlyTotal = FoodMonthlyTotal + CType(txtFoodCustTwoValue.Text, Decimal)
        ElseIf cmbFoodCustTwoPP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = FoodQuarterlyTotal + CType(txtFoodCustTwoValue.Text, Decimal)
        ElseIf cmbFoodCustTwoPP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = FoodSixMonthlyTotal + CType(txtFoodCustTwoValue.Text, Decimal)
        ElseIf cmbFoodCustTwoPP.SelectedIndex = 5 Then
            FoodAnnuallyTotal = FoodAnnuallyTotal + CType(txtFoodCustTwoValue.Text, Decimal)
        End If

        If cmbFoodCustThreePP.SelectedIndex = 0 Then
            FoodWeeklyTotal = FoodWeeklyTotal + CType(txtFoodCustThreeValue.Text, Decimal)
        ElseIf cmbFoodCustThreePP.SelectedIndex = 1 Then
            FoodFortnightlyTotal = FoodFortnightlyTotal + CType(txtFoodCustThreeValue.Text, Decimal)
        ElseIf cmbFoodCustThreePP.SelectedIndex = 2 Then
            FoodMonthlyTotal = FoodMonthlyTotal + CType(txtFoodCustThreeValue.Text, Decimal)
        ElseIf cmbFoodCustThreePP.SelectedIndex = 3 Then
            FoodQuarterlyTotal = FoodQuarterlyTotal + CType(txtFoodCustThreeValue.Text, Decimal)
        ElseIf cmbFoodCustThreePP.SelectedIndex = 4 Then
            FoodSixMonthlyTotal = FoodSixMonthlyTotal + CType(txtFoodCustThreeValue.Text, Decimal)
        ElseIf cmbFoodCustThreePP.SelectedIndex = 5 Then
            ' Every text conversion in the method happens above this point, and the first label is
            ' written below it. A bad entry in any box with a period selected is therefore caught
            ' before any summary label changes, and all labels keep the values from the previous
            ' run.
            FoodAnnuallyTotal = FoodAnnuallyTotal + CType(txtFoodCustThreeValue.Text, Decimal)
        End If
        Catch ex As InvalidCastException
            ' MsgBox shows a modal warning and waits for the user to close it. The message names
            ' no box, and only the first box that fails to convert gets this far, because the
            ' remaining blocks were skipped.
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' False tells the caller that the summary was not refreshed. True is returned only at
            ' the end, once every label has been written. Returning from inside the Catch leaves
            ' the method at once, so none of the scaling below runs.
            Return False
        End Try
        '///////////////////////////////////////////////////////////////////////////////////////////
        '///////////////////////////////////////////////////////////////////////////////////////////

        ChildrenWeekly = ChildrenWeeklyTotal * Weekly
        ' Each period sum is scaled to a year: 52 weeks, 26 fortnights, 12 months, 4 quarters, 2
        ' half years and 1 year. For example, 40 weekly plus 100 monthly gives 40 * 52 + 100 * 12
        ' = 2,080 + 1,200 = 3,280 a year. Note that 52 weeks and 26 fortnights both come to 364
        ' days, one or two days short of a calendar year. The same six factors are repeated for
        ' every category below, so a change to one factor has to be repeated in all nine blocks.
        ChildrenFortnightly = ChildrenFortnightlyTotal * Fortnightly
        ' Example: 200 monthly times the monthly factor of 12 stated above gives 2,400 a year in
        ' ChildrenMonthly.
        ChildrenMonthly = ChildrenMonthlyTotal * Monthly
        ' Example: 450 quarterly times the quarterly factor of 4 gives 1,800 a year.
        ChildrenQuarterly = ChildrenQuarterlyTotal * Quarterly
        ' Example: 300 six monthly times the factor of 2 gives 600 a year.
        ChildrenSixMonthly = ChildrenSixMonthlyTotal * SixMonthly
        ' Multiplying by 1 changes nothing. It keeps the annual line in the same shape as the
        ' other five, so the six rows read alike.
        ChildrenAnnually = ChildrenAnnuallyTotal * Annually

        ' These labels show the raw per-period sums, not the annualised figures. Only the yearly
        ' total label uses the scaled values. The "#,###.00" pattern groups thousands and always
        ' shows two decimals, so 1234.5 shows as 1,234.50. Because # drops a leading zero, a zero
        ' sum shows as .00 and 0.5 shows as .50.
        lblChildrenWeeklySumm.Text = Format(ChildrenWeeklyTotal, "#,###.00").ToString
        ' The fortnightly label shows the raw fortnightly sum. Fifty entered fortnightly shows as
        ' 50.00 here, even though it adds its annualised value to the yearly total. In the format
        ' pattern, the comma and full stop stand for the current culture's group and decimal
        ' separators, so the same value can appear with other marks under another culture.
        lblChildrenFortnightlySumm.Text = Format(ChildrenFortnightlyTotal, "#,###.00").ToString
        lblChildrenMonthlySumm.Text = Format(ChildrenMonthlyTotal, "#,###.00").ToString
        lblChildrenQuarterlySumm.Text = Format(ChildrenQuarterlyTotal, "#,###.00").ToString
        lblChildrenSixMonthlySumm.Text = Format(ChildrenSixMonthlyTotal, "#,###.00").ToString
        ' Because the annual factor is 1, the raw annual sum shown here is also the annual part of
        ' ChildrenTotal. This is the only period label whose figure appears unchanged inside the
        ' yearly total.
        lblChildrenAnnuallySumm.Text = Format(ChildrenAnnuallyTotal, "#,###.00").ToString

        ' The yearly total for a category is the sum of its six annualised period sums. Example:
        ' weekly 20, monthly 150 and annually 400 give 1,040 + 1,800 + 400 = 3,240.
        ChildrenTotal = ChildrenWeekly + ChildrenFortnightly + ChildrenMonthly + ChildrenQuarterly + ChildrenSixMonthly + ChildrenAnnually
        ' This label shows the annualised category total, unlike the six period labels above it.
        lblChildrenYearlyTotal.Text = Format(ChildrenTotal, "#,###.00").ToString

        'Other
        OtherWeekly = OtherWeeklyTotal * Weekly
        ' The Other scaling repeats the Children formulas with the Other sums. Each category is
        ' computed on its own, so an edit here affects only the Other yearly figure and the grand
        ' total.
        OtherFortnightly = OtherFortnightlyTotal * Fortnightly
        OtherMonthly = OtherMonthlyTotal * Monthly
        OtherQuarterly = OtherQuarterlyTotal * Quarterly
        OtherSixMonthly = OtherSixMonthlyTotal * SixMonthly
        OtherAnnually = OtherAnnuallyTotal * Annually

        ' Formatting rounds only what is displayed. The sums keep their full precision, so 0.333
        ' weekly shows as .33 in this label but adds 0.333 times the weekly factor to the yearly
        ' total.
        lblOtherWeeklySumm.Text = Format(OtherWeeklyTotal, "#,###.00").ToString
        lblOtherFortnightlySumm.Text = Format(OtherFortnightlyTotal, "#,###.00").ToString
        lblOtherMonthlySumm.Text = Format(OtherMonthlyTotal, "#,###.00").ToString
        lblOtherQuarterlySumm.Text = Format(OtherQuarterlyTotal, "#,###.00").ToString
        lblOtherSixMonthlySumm.Text = Format(OtherSixMonthlyTotal, "#,###.00").ToString
        lblOtherAnnuallySumm.Text = Format(OtherAnnuallyTotal, "#,###.00").ToString

        ' Example: subscriptions 15 monthly and books 40 quarterly give 15 × 12 + 40 × 4 = 180 +
        ' 160 = 340 for OtherTotal.
        OtherTotal = OtherWeekly + OtherFortnightly + OtherMonthly + OtherQuarterly + OtherSixMonthly + OtherAnnually
        lblOtherYearlyTotal.Text = Format(OtherTotal, "#,###.00").ToString

        'Home
        HomeWeekly = HomeWeeklyTotal * Weekly
        ' Example: rates of 450 quarterly become 1,800 in HomeQuarterly, while the quarterly Home
        ' label still shows 450.00.
        HomeFortnightly = HomeFortnightlyTotal * Fortnightly
        HomeMonthly = HomeMonthlyTotal * Monthly
        HomeQuarterly = HomeQuarterlyTotal * Quarterly
        HomeSixMonthly = HomeSixMonthlyTotal * SixMonthly
        HomeAnnually = HomeAnnuallyTotal * Annually

        ' These six Home labels show the raw period sums built from all fifteen Home items.
        lblHomeWeeklySumm.Text = Format(HomeWeeklyTotal, "#,###.00").ToString
        lblHomeFortnightlySumm.Text = Format(HomeFortnightlyTotal, "#,###.00").ToString
        lblHomeMonthlySumm.Text = Format(HomeMonthlyTotal, "#,###.00").ToString
        lblHomeQuarterlySumm.Text = Format(HomeQuarterlyTotal, "#,###.00").ToString
        lblHomeSixMonthlySumm.Text = Format(HomeSixMonthlyTotal, "#,###.00").ToString
        lblHomeAnnuallySumm.Text = Format(HomeAnnuallyTotal, "#,###.00").ToString

        ' Example: rent of 400 fortnightly and rates of 450 quarterly give 400 × 26 + 450 × 4 =
        ' 10,400 + 1,800 = 12,200 for HomeTotal.
        HomeTotal = HomeWeekly + HomeFortnightly + HomeMonthly + HomeQuarterly + HomeSixMonthly + HomeAnnually
        lblHomeYearlyTotal.Text = Format(HomeTotal, "#,###.00").ToString

        'Financial
        FinancialWeekly = FinancialWeeklyTotal * Weekly
        ' The Financial scaling uses the same six factors as every other category. A loan of 300
        ' fortnightly becomes 7,800 a year.
        FinancialFortnightly = FinancialFortnightlyTotal * Fortnightly
        FinancialMonthly = FinancialMonthlyTotal * Monthly
        FinancialQuarterly = FinancialQuarterlyTotal * Quarterly
        FinancialSixMonthly = FinancialSixMonthlyTotal * SixMonthly
        ' This reads the lower-case financialAnnuallyTotal declared above. Because names are not
        ' case sensitive, the spelling difference does not matter to the compiler.
        FinancialAnnually = financialAnnuallyTotal * Annually

        ' The Financial labels use the shorter Fin prefix, while the variables use the full word
        ' Financial.
        lblFinWeeklySumm.Text = Format(FinancialWeeklyTotal, "#,###.00").ToString
        ' Each Fin label here must be paired with the Financial sum for the same period. Swapping
        ' two of them would show one period's figure under another period's heading.
        lblFinFortnightlySumm.Text = Format(FinancialFortnightlyTotal, "#,###.00").ToString
        lblFinMonthlySumm.Text = Format(FinancialMonthlyTotal, "#,###.00").ToString
        lblFinQuarterlySumm.Text = Format(FinancialQuarterlyTotal, "#,###.00").ToString
        lblFinSixMonthlySumm.Text = Format(FinancialSixMonthlyTotal, "#,###.00").ToString
        ' The annual Financial label and the annual scaling line both read the same lower-case
        ' variable, so the label and the scaled value always agree.
        lblFinAnnuallySumm.Text = Format(financialAnnuallyTotal, "#,###.00").ToString

        ' FinancialTotal must be assigned before the grand total line, which reads it along with
        ' the eight other category totals.
        FinancialTotal = FinancialWeekly + FinancialFortnightly + FinancialMonthly + FinancialQuarterly + FinancialSixMonthly + FinancialAnnually
        lblFinYearlyTotal.Text = Format(FinancialTotal, "#,###.00").ToString

        'Entertainment
        EntWeekly = EntWeeklyTotal * Weekly
        ' Example: restaurants 60 weekly give EntWeekly 60 × 52 = 3,120.
        EntFortnightly = EntFortnightlyTotal * Fortnightly
        EntMonthly = EntMonthlyTotal * Monthly
        EntQuarterly = EntQuarterlyTotal * Quarterly
        EntSixMonthly = EntSixMonthlyTotal * SixMonthly
        EntAnnually = EntAnnuallyTotal * Annually

        ' The Entertainment label names do not share one prefix: the weekly label starts with
        ' lblEntert and the rest with lblEnter. Any rename in the designer has to be matched here
        ' line by line.
        lblEntertWeeklySumm.Text = Format(EntWeeklyTotal, "#,###.00").ToString
        ' These labels take the raw Ent sums, so a concert of 120 entered quarterly shows 120.00
        ' on the quarterly row.
        lblEnterFortnightlySumm.Text = Format(EntFortnightlyTotal, "#,###.00").ToString
        lblEnterMonthlySumm.Text = Format(EntMonthlyTotal, "#,###.00").ToString
        lblEnterQuarterlySumm.Text = Format(EntQuarterlyTotal, "#,###.00").ToString
        lblEnterSixMonthlySumm.Text = Format(EntSixMonthlyTotal, "#,###.00").ToString
        lblEnterAnnuallySumm.Text = Format(EntAnnuallyTotal, "#,###.00").ToString

        ' Example: restaurants 60 weekly and concerts 120 quarterly give 3,120 + 480 = 3,600 for
        ' EntTotal.
        EntTotal = EntWeekly + EntFortnightly + EntMonthly + EntQuarterly + EntSixMonthly + EntAnnually
        lblEnterYearlyTotal.Text = Format(EntTotal, "#,###.00").ToString

        'Personal
        PersWeekly = PersWeeklyTotal * Weekly
        ' The Personal sums include the self and partner items together, so each of these scaled
        ' values covers both people.
        PersFortnightly = PersFortnightlyTotal * Fortnightly
        PersMonthly = PersMonthlyTotal * Monthly
        PersQuarterly = PersQuarterlyTotal * Quarterly
        PersSixMonthly = PersSixMonthlyTotal * SixMonthly
        PersAnnually = PersAnnuallyTotal * Annually

        ' These Personal labels and the Pers sums differ in prefix only. Each label still reads
        ' the sum for its own period.
        lblPersonalWeeklySumm.Text = Format(PersWeeklyTotal, "#,###.00").ToString
        lblPersonalFortnightlySumm.Text = Format(PersFortnightlyTotal, "#,###.00").ToString
        lblPersonalMonthlySumm.Text = Format(PersMonthlyTotal, "#,###.00").ToString
        lblPersonalQuarterlySumm.Text = Format(PersQuarterlyTotal, "#,###.00").ToString
        ' Only the six monthly Personal label uses the lblPers prefix. The other Personal labels
        ' use lblPersonal, so match the name exactly when editing.
        lblPersSixMonthlySumm.Text = Format(PersSixMonthlyTotal, "#,###.00").ToString
        ' The annual Personal label uses the lblPersonal prefix again, after the one six monthly
        ' exception just above.
        lblPersonalAnnuallySumm.Text = Format(PersAnnuallyTotal, "#,###.00").ToString

        ' Example: self clothing 100 quarterly and partner hair care 40 monthly give 400 + 480 =
        ' 880 for PersTotal.
        PersTotal = PersWeekly + PersFortnightly + PersMonthly + PersQuarterly + PersSixMonthly + PersAnnually
        lblPersonalYearlyTotal.Text = Format(PersTotal, "#,###.00").ToString

        'Transport
        TransWeekly = TransWeeklyTotal * Weekly
        ' Example: petrol 70 weekly becomes TransWeekly 3,640, and maintenance 600 six monthly
        ' becomes TransSixMonthly 1,200.
        TransFortnightly = TransFortnightlyTotal * Fortnightly
        TransMonthly = TransMonthlyTotal * Monthly
        TransQuarterly = TransQuarterlyTotal * Quarterly
        TransSixMonthly = TransSixMonthlyTotal * SixMonthly
        TransAnnually = TransAnnuallyTotal * Annually

        ' These Transport labels show raw sums, so petrol 70 weekly alone shows 70.00 on the
        ' weekly row.
        lblTransWeeklySumm.Text = Format(TransWeeklyTotal, "#,###.00").ToString
        lblTransFortnightlySumm.Text = Format(TransFortnightlyTotal, "#,###.00").ToString
        lblTransMonthlySumm.Text = Format(TransMonthlyTotal, "#,###.00").ToString
        lblTransQuarterlySumm.Text = Format(TransQuarterlyTotal, "#,###.00").ToString
        lblTransSixMonthlySumm.Text = Format(TransSixMonthlyTotal, "#,###.00").ToString
        lblTransAnnuallySumm.Text = Format(TransAnnuallyTotal, "#,###.00").ToString

        TransTotal = TransWeekly + TransFortnightly + TransMonthly + TransQuarterly + TransSixMonthly + TransAnnually
        ' The Transport yearly total is built the same way as the other categories. Public
        ' transport and the custom items are already part of the Transport sums at this point.
        lblTransYearlyTotal.Text = Format(TransTotal, "#,###.00").ToString

        'Health
        HealthWeekly = HealthWeeklyTotal * Weekly
        ' The Health scaling is the same six multiplications applied to the Health sums.
        HealthFortnightly = HealthFortnightlyTotal * Fortnightly
        HealthMonthly = HealthMonthlyTotal * Monthly
        HealthQuarterly = HealthQuarterlyTotal * Quarterly
        HealthSixMonthly = HealthSixMonthlyTotal * SixMonthly
        HealthAnnually = HealthAnnuallyTotal * Annually

        ' A Health period with no items chosen shows .00, because its sum stayed at the starting
        ' zero.
        lblHealthWeeklySumm.Text = Format(HealthWeeklyTotal, "#,###.00").ToString
        lblHealthFortnightlySumm.Text = Format(HealthFortnightlyTotal, "#,###.00").ToString
        lblHealthMonthlySumm.Text = Format(HealthMonthlyTotal, "#,###.00").ToString
        lblHealthQuarterlySumm.Text = Format(HealthQuarterlyTotal, "#,###.00").ToString
        lblHealthSixMonthlySumm.Text = Format(HealthSixMonthlyTotal, "#,###.00").ToString
        lblHealthAnnuallySumm.Text = Format(HealthAnnuallyTotal, "#,###.00").ToString

        ' Example: doctor 80 quarterly and pharmacy 30 monthly give 320 + 360 = 680 for
        ' HealthTotal.
        HealthTotal = HealthWeekly + HealthFortnightly + HealthMonthly + HealthQuarterly + HealthSixMonthly + HealthAnnually
        lblHealthYearlyTotal.Text = Format(HealthTotal, "#,###.00").ToString

        'Food
        FoodWeekly = FoodWeeklyTotal * Weekly
        ' Example: supermarket 150 weekly gives FoodWeekly 7,800, and butcher 80 fortnightly gives
        ' FoodFortnightly 2,080.
        FoodFortnightly = FoodFortnightlyTotal * Fortnightly
        FoodMonthly = FoodMonthlyTotal * Monthly
        FoodQuarterly = FoodQuarterlyTotal * Quarterly
        FoodSixMonthly = FoodSixMonthlyTotal * SixMonthly
        FoodAnnually = FoodAnnuallyTotal * Annually

        ' The six Food labels show the combined raw sums of all seven Food items, the three custom
        ' ones included.
        lblFoodWeeklySumm.Text = Format(FoodWeeklyTotal, "#,###.00").ToString
        lblFoodFortnightlySumm.Text = Format(FoodFortnightlyTotal, "#,###.00").ToString
        lblFoodMonthlySumm.Text = Format(FoodMonthlyTotal, "#,###.00").ToString
        lblFoodQuarterlySumm.Text = Format(FoodQuarterlyTotal, "#,###.00").ToString
        lblFoodSixMonthlySumm.Text = Format(FoodSixMonthlyTotal, "#,###.00").ToString
        lblFoodAnnuallySumm.Text = Format(FoodAnnuallyTotal, "#,###.00").ToString

        ' Example: supermarket 150 weekly and butcher 80 fortnightly give 7,800 + 2,080 = 9,880
        ' for FoodTotal.
        FoodTotal = FoodWeekly + FoodFortnightly + FoodMonthly + FoodQuarterly + FoodSixMonthly + FoodAnnually
        lblFoodYearlyTotal.Text = Format(FoodTotal, "#,###.00").ToString

        ' The period rows add the raw per-period sums across all nine categories without scaling
        ' them. The weekly row is the total of everything paid weekly, not a weekly share of all
        ' spending. These rows are therefore not comparable with each other or with the grand
        ' total. Example: Children weekly 30 and Home weekly 70 give 100 in this row, which is
        ' 5,200 once annualised.
        PeriodWeeklyTotal = ChildrenWeeklyTotal + OtherWeeklyTotal + HomeWeeklyTotal + FinancialWeeklyTotal + EntWeeklyTotal + TransWeeklyTotal + PersWeeklyTotal + HealthWeeklyTotal + FoodWeeklyTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        ' The weekly period row shows the sum of the nine raw weekly category sums, formatted like
        ' every other label.
        lblPeriodTotalWeekly.Text = Format(PeriodWeeklyTotal, "#,###.00").ToString

        ' Example: Home rent 400 fortnightly and Financial loan 300 fortnightly give 700 on this
        ' row. Annualised, that comes to 18,200.
        PeriodFortnightlyTotal = ChildrenFortnightlyTotal + OtherFortnightlyTotal + HomeFortnightlyTotal + FinancialFortnightlyTotal + EntFortnightlyTotal + TransFortnightlyTotal + PersFortnightlyTotal + HealthFortnightlyTotal + FoodFortnightlyTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        lblPeriodTotalFortnightly.Text = Format(PeriodFortnightlyTotal, "#,###.00").ToString

        ' The monthly row adds the nine raw monthly sums. Each category appears once, and the
        ' order of the terms does not change the result.
        PeriodMonthlyTotal = ChildrenMonthlyTotal + OtherMonthlyTotal + HomeMonthlyTotal + FinancialMonthlyTotal + EntMonthlyTotal + TransMonthlyTotal + PersMonthlyTotal + HealthMonthlyTotal + FoodMonthlyTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        lblPeriodTotalMonthly.Text = Format(PeriodMonthlyTotal, "#,###.00").ToString

        ' The quarterly row adds the nine raw quarterly sums. Example: rates 450 and doctor 80
        ' give 530.
        PeriodQuarterlyTotal = ChildrenQuarterlyTotal + OtherQuarterlyTotal + HomeQuarterlyTotal + FinancialQuarterlyTotal + EntQuarterlyTotal + TransQuarterlyTotal + PersQuarterlyTotal + HealthQuarterlyTotal + FoodQuarterlyTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        lblPeriodTotalQuarterly.Text = Format(PeriodQuarterlyTotal, "#,###.00").ToString

        ' The six monthly row adds the nine raw six monthly sums without scaling them.
        PeriodSixMonthlyTotal = ChildrenSixMonthlyTotal + OtherSixMonthlyTotal + HomeSixMonthlyTotal + FinancialSixMonthlyTotal + EntSixMonthlyTotal + TransSixMonthlyTotal + PersSixMonthlyTotal + HealthSixMonthlyTotal + FoodSixMonthlyTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        lblPeriodTotalSixMonthly.Text = Format(PeriodSixMonthlyTotal, "#,###.00").ToString

        ' This adds the raw annual sums across categories. Because its multiplier is 1, this row
        ' is already a yearly figure, unlike the other period rows.
        PeriodAnnuallyTotal = ChildrenAnnuallyTotal + OtherAnnuallyTotal + HomeAnnuallyTotal + financialAnnuallyTotal + EntAnnuallyTotal + TransAnnuallyTotal + PersAnnuallyTotal + HealthAnnuallyTotal + FoodAnnuallyTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        ' These period total labels use the same two-decimal pattern, so a period with no entries
        ' in any category shows .00.
        lblPeriodTotalAnnually.Text = Format(PeriodAnnuallyTotal, "#,###.00").ToString

        ' GrandTotal is set to zero here and then given the full sum on the next statement, so its
        ' final value depends only on the nine category totals.
        GrandTotal = 0
        ' The grand total adds the nine category yearly totals. It therefore equals the sum of
        ' each period total row times its multiplier. For example, period totals of 100 weekly, 0
        ' fortnightly, 500 monthly, 0 quarterly, 0 six monthly and 300 annually give 5,200 + 6,000
        ' + 300 = 11,500. The category yearly totals must already be set when this line runs,
        ' which is why it comes last.
        GrandTotal = ChildrenTotal + OtherTotal + HomeTotal + FinancialTotal + EntTotal + PersTotal + TransTotal + HealthTotal + FoodTotal 'Yes i know this should not be hard coded but due to time limitations i am doing this.
        ' The grand total label shows the figure from the line above, already annualised, with
        ' thousands grouped and two decimals.
        lblGrandYearlyTotal.Text = Format(GrandTotal, "#,###.00").ToString
        ' Reaching this line means every conversion succeeded and every summary label has been
        ' written. The caller gets True.
        Return True

    End Function

#End Region

End Class
