''' <summary>
''' Holds the budget figures passed in as strings in a Hashtable, turns them into one long text
''' report, and previews or prints that report on as many pages as it needs. GetIncomingData copies
''' each hash entry into a public field, and it must run before the form loads, because Print_Load
''' builds txtPrintData.Text from those fields only once, at load time. The preview, print and page
''' setup buttons all work through the single pdoc document. Its BeginPrint handler raises a flag so
''' the first PrintPage call of each run starts at character zero. Each PrintPage call measures how
''' much of the remaining text fits on the page, draws it, and moves a shared character offset
''' forward until the text is used up.
''' </summary>
Public Class Print

  ''' <summary>
  ''' Designer-generated constructor. It only builds the controls, so every data field is still
  ''' Nothing here and stays that way until GetIncomingData fills it.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub


#Region " Data Items for Printing "

  ''' <summary>
  ''' The totals fields come in groups of seven per category, one for each period. GetIncomingData
  ''' fills each one from a hash key that spells the suffix out in full, here
  ''' childrenWeeklyGrandTotal, and it is printed in the totals block at the top of the report. A
  ''' field stays Nothing if its key was absent, and the &amp; operator treats Nothing as empty
  ''' text, so its report line ends right after the colon.
  ''' </summary>
  Public childrenWeeklyGrandTot As String
  Public childrenFortnightlyGrandTot As String
  Public childrenMonthlyGrandTot As String
  Public childrenQuarterlyGrandTot As String
  Public childrenSixMonthlyGrandTot As String
  Public childrenAnnuallyGrandTot As String
  ''' <summary>
  ''' Read from the key childrenYearlyTotal, which is separate from childrenAnnuallyGrandTotal. The
  ''' report prints both, the annually field under "annual total" and this one under "yearly total",
  ''' so the two lines show whatever two values the sender stored.
  ''' </summary>
  Public childrenYearlyTot As String

  ''' <summary>
  ''' Totals for the Other category, filled from keys that start with other and end in GrandTotal or
  ''' YearlyTotal. In the totals block this group comes second, straight after Children, while its
  ''' detail lines are printed much later, after Health.
  ''' </summary>
  Public otherWeeklyGrandTot As String
  Public otherFortnightlyGrandTot As String
  Public otherMonthlyGrandTot As String
  Public otherQuarterlyGrandTot As String
  Public otherSixMonthlyGrandTot As String
  Public otherAnnuallyGrandTot As String
  Public otherYearlyTot As String

  ''' <summary>
  ''' Home totals, read from keys that start with home. They print third in the totals block, while
  ''' the Home detail lines print after Food.
  ''' </summary>
  Public homeWeeklyGrandTot As String
  Public homeFortnightlyGrandTot As String
  Public homeMonthlyGrandTot As String
  Public homeQuarterlyGrandTot As String
  Public homeSixMonthlyGrandTot As String
  Public homeAnnuallyGrandTot As String
  Public homeYearlyTot As String

  ''' <summary>
  ''' Totals read from keys that start with fin. The report prints them under the heading Financial.
  ''' </summary>
  Public finWeeklyGrandTot As String
  Public finFortnightlyGrandTot As String
  Public finMonthlyGrandTot As String
  Public finQuarterlyGrandTot As String
  Public finSixMonthlyGrandTot As String
  Public finAnnuallyGrandTot As String
  Public finYearlyTot As String

  ''' <summary>
  ''' Totals read from keys that start with enter and printed under the Entertainment heading.
  ''' </summary>
  Public enterWeeklyGrandTot As String
  Public enterFortnightlyGrandTot As String
  Public enterMonthlyGrandTot As String
  Public enterQuarterlyGrandTot As String
  Public enterSixMonthlyGrandTot As String
  Public enterAnnuallyGrandTot As String
  Public enterYearlyTot As String

  ''' <summary>
  ''' Totals read from keys that start with pers and printed under the Personal heading.
  ''' </summary>
  Public persWeeklyGrandTot As String
  Public persFortnightlyGrandTot As String
  Public persMonthlyGrandTot As String
  Public persQuarterlyGrandTot As String
  Public persSixMonthlyGrandTot As String
  Public persAnnuallyGrandTot As String
  Public persYearlyTot As String

  ''' <summary>
  ''' Totals read from keys that start with trans and printed under the Transport heading.
  ''' </summary>
  Public transWeeklyGrandTot As String
  Public transFortnightlyGrandTot As String
  Public transMonthlyGrandTot As String
  Public transQuarterlyGrandTot As String
  Public transSixMonthlyGrandTot As String
  Public transAnnuallyGrandTot As String
  Public transYearlyTot As String

  ''' <summary>
  ''' Totals read from keys that start with health and printed under the Health heading.
  ''' </summary>
  Public healthWeeklyGrandTot As String
  Public healthFortnightlyGrandTot As String
  Public healthMonthlyGrandTot As String
  Public healthQuarterlyGrandTot As String
  Public healthSixMonthlyGrandTot As String
  Public healthAnnuallyGrandTot As String
  Public healthYearlyTot As String

  ''' <summary>
  ''' Totals read from keys that start with food. This is the last category group before the grand
  ''' totals, both here and in the printed totals block.
  ''' </summary>
  Public foodWeeklyGrandTot As String
  Public foodFortnightlyGrandTot As String
  Public foodMonthlyGrandTot As String
  Public foodQuarterlyGrandTot As String
  Public foodSixMonthlyGrandTot As String
  Public foodAnnuallyGrandTot As String
  Public foodYearlyTot As String

  ''' <summary>
  ''' The grand totals use a different pattern from the category groups. The field names put Tot
  ''' straight after the period, as in grandWeeklyTot, and the keys are grandWeeklyTotal and so on,
  ''' with no GrandTotal suffix. They are printed as received: nothing in this form adds the
  ''' category totals together, so the figures on paper are whatever the sender worked out.
  ''' </summary>
  Public grandWeeklyTot As String
  Public grandFortnightlyTot As String
  Public grandMonthlyTot As String
  Public grandQuarterlyTot As String
  Public grandSixMonthlyTot As String
  Public grandAnnuallyTot As String
  ''' <summary>
  ''' Read from grandYearlyTotal and printed as the last line of the totals block, after the grand
  ''' annual total.
  ''' </summary>
  Public grandYearlyTot As String


#Region " Children data "

  ''' <summary>
  ''' Each budget line's detail fields come in threes: the amount entered, the period it applies to,
  ''' and the resulting subtotal, printed under the labels Value, Period and Subtotal. Unlike the
  ''' later sections, the Children fields use their own names as hash keys, with no txt, cbo or lbl
  ''' prefix.
  ''' </summary>
  Public ChildrenClothingValue As String
  Public ChildrenClothingPP As String
  Public ChildrenClothingSub As String

  ''' <summary>
  ''' Child care line, read from ChildrenChildCareValue, ChildrenChildCarePP and
  ''' ChildrenChildCareSub and printed under the Child Care labels.
  ''' </summary>
  Public ChildrenChildCareValue As String
  Public ChildrenChildCarePP As String
  Public ChildrenChildCareSub As String

  ''' <summary>
  ''' Education fee line. Its first report label is written "Education Fee value", with a lower-case
  ''' v, unlike the other Value labels.
  ''' </summary>
  Public ChildrenEduFeeValue As String
  Public ChildrenEduFeePP As String
  Public ChildrenEduFeeSub As String

  ''' <summary>
  ''' Sport line of the Children section, printed after the education fee line.
  ''' </summary>
  Public ChildrenSportValue As String
  Public ChildrenSportPP As String
  Public ChildrenSportSub As String

  ''' <summary>
  ''' Allowances line. It is the last fixed Children line before the two user-named lines.
  ''' </summary>
  Public ChildrenAllowancesValue As String
  Public ChildrenAllowancesPP As String
  Public ChildrenAllowancesSub As String

  ''' <summary>
  ''' A user-named custom line has a fourth field for its name. The report prints the name once on
  ''' its own line and then uses it as the label prefix, so a name of Tutor with a value of 20
  ''' prints a tab followed by "Tutor Value: 20". An empty or missing name makes the next three
  ''' lines start with a bare space before Value, Period and Subtotal.
  ''' </summary>
  Public ChildrenCustomOneName As String
  Public ChildrenCustomOneValue As String
  Public ChildrenCustomOnePP As String
  Public ChildrenCustomOneSub As String

  ''' <summary>
  ''' The second custom Children line is spelled Custome in both the field names and the hash keys.
  ''' A sender must store ChildrenCustomeTwoName and its siblings under exactly that spelling,
  ''' because Hashtable string keys are compared case-sensitively, character for character.
  ''' </summary>
  Public ChildrenCustomeTwoName As String
  Public ChildrenCustomeTwoValue As String
  Public ChildrenCustomeTwoPP As String
  Public ChildrenCustomeTwoSub As String

#End Region


  ''' <summary>
  ''' From here on, the detail fields carry prefixes. The txt field is printed as the value, the cbo
  ''' or cmb field as the period and the lbl field as the subtotal, and each field reads the hash
  ''' key with exactly its own name. This first run of fields is the Entertainment section.
  ''' </summary>
  Public txtRestaurantsBarsValue As String
  Public cboRestaurantsBarsPP As String
  Public lblRestaurantsBarsSubTotal As String

  ''' <summary>
  ''' Concerts and theatres line, printed under the label Concerts Theaters.
  ''' </summary>
  Public txtConcertsTheatersValue As String
  Public cboConcertsTheatersPP As String
  Public lblConcertsTheatersSubTotal As String

  ''' <summary>
  ''' Movies and videos line, printed under the label Movies Videos.
  ''' </summary>
  Public txtMoviesVideosValue As String
  Public cboMoviesVideosPP As String
  Public lblMoviesVideosSubTotal As String

  ''' <summary>
  ''' The CDs DVDs amount field and its key end in Values, plural, and so do the sports and clubs
  ''' amount fields below. A key spelled with a singular Value would not be found, and the line
  ''' would print with an empty amount.
  ''' </summary>
  Public txtCDsDVDsValues As String
  Public cboCDsDVDsPP As String
  Public lblCDsDVDsSubTotal As String

  ''' <summary>
  ''' Sports and fitness line; like the CDs line, its amount field ends in Values.
  ''' </summary>
  Public txtSportsFitnessValues As String
  Public cboSportsFitnessPP As String
  Public lblSportsFitnessSubTotal As String

  ''' <summary>
  ''' Clubs and hobbies line, the last fixed Entertainment line before the custom ones.
  ''' </summary>
  Public txtClubsHobbiesValues As String
  Public cboClubsHobbiesPP As String
  Public lblClubsHobbiesSubTotal As String

  ''' <summary>
  ''' Custom Entertainment lines use Cus in their names and keys. The name field is printed on its
  ''' own line and then prefixes the Value, Period and Subtotal labels, the same way as the custom
  ''' Children lines.
  ''' </summary>
  Public txtEnterCusOneName As String
  Public txtEnterCusOneValue As String
  Public cboEnterCusOnePP As String
  Public lblEnterCusOneSubTotal As String

  ''' <summary>
  ''' Second custom Entertainment line. It closes the Entertainment section of the report.
  ''' </summary>
  Public txtEnterCusTwoName As String
  Public txtEnterCusTwoValue As String
  Public cboEnterCusTwoPP As String
  Public lblEnterCusTwoSubTotal As String

  ''' <summary>
  ''' Financial section. From here to the second custom Financial line, the subtotal fields end in
  ''' Sub rather than SubTotal, and their keys use the same spelling.
  ''' </summary>
  Public txtPersonalLoansValue As String
  Public cboPersonalLoansPP As String
  Public lblPersonalLoansSub As String

  ''' <summary>
  ''' Credit card line. Its Period and Subtotal labels are written CreditCards, without the space
  ''' used in the Value label.
  ''' </summary>
  Public txtCreditCardsValue As String
  Public cboCreditCardsPP As String
  Public lblCreditCardsSub As String

  ''' <summary>
  ''' Bank fees and charges line, printed under the label Bank Fees And Charges.
  ''' </summary>
  Public txtBankFeesAndChargesValue As String
  Public cboBankFeesAndChargesPP As String
  Public lblBankFeesAndChargesSub As String

  ''' <summary>
  ''' Self and partner tax and insurance are four separate lines, each with its own set of keys.
  ''' They print in the order self tax, self insurance, partner tax, partner insurance.
  ''' </summary>
  Public txtSelfTaxValue As String
  Public cboSelfTaxPP As String
  Public lblSelfTaxSub As String

  Public txtSelfInsuranceValue As String
  Public cboSelfInsurancePP As String
  Public lblSelfInsuranceSub As String

  ''' <summary>
  ''' Partner tax line, printed straight after self insurance.
  ''' </summary>
  Public txtPartnerTaxValue As String
  Public cboPartnerTaxPP As String
  Public lblPartnerTaxSub As String

  Public txtPartnerInsuranceValue As String
  Public cboPartnerInsurancePP As String
  Public lblPartnerInsuranceSub As String

  ''' <summary>
  ''' Custom Financial lines use FinanCust in their field and key names and are labelled Financial
  ''' Cust One Name and Financial Cust Two Name.
  ''' </summary>
  Public txtFinanCustOneName As String
  Public txtFinanCustOneValue As String
  Public cboFinanCustOnePP As String
  Public lblFinanCustOneSub As String

  Public txtFinanCustTwoName As String
  Public txtFinanCustTwoValue As String
  Public cboFinanCustTwoPP As String
  Public lblFinanCustTwoSub As String

  ''' <summary>
  ''' Food section. The period fields here use the cmb prefix instead of cbo, and the keys match, so
  ''' a key spelled cboSupermarketPP would not fill cmbSupermarketPP.
  ''' </summary>
  Public txtSupermarketValue As String
  Public cmbSupermarketPP As String
  Public lblSupermarketSub As String

  ''' <summary>
  ''' Fruit and vegetables line, printed under the label Fruit and Vegetables.
  ''' </summary>
  Public txtFruitVegetablesValue As String
  Public cmbFruitVegetablesPP As String
  Public lblFruitVegetablesSub As String

  ''' <summary>
  ''' Butcher line of the Food section.
  ''' </summary>
  Public txtButcherValue As String
  Public cmbButcherPP As String
  Public lblButcherSub As String

  ''' <summary>
  ''' Alcohol line, the last fixed Food line.
  ''' </summary>
  Public txtAlcoholValue As String
  Public cmbAlcoholPP As String
  Public lblAlcoholSub As String

  ''' <summary>
  ''' Food has three custom lines instead of two. Their name fields put the number after Name, as in
  ''' txtFoodCustNameOne, while the value, period and subtotal fields put it after Cust, as in
  ''' txtFoodCustOneValue.
  ''' </summary>
  Public txtFoodCustNameOne As String
  Public txtFoodCustOneValue As String
  Public cmbFoodCustOnePP As String
  Public lblFoodCustOneSub As String

  ''' <summary>
  ''' Second custom Food line, with the same split naming as the first.
  ''' </summary>
  Public txtFoodCustNameTwo As String
  Public txtFoodCustTwoValue As String
  Public cmbFoodCustTwoPP As String
  Public lblFoodCustTwoSub As String

  ''' <summary>
  ''' Third custom Food line. It closes the Food section.
  ''' </summary>
  Public txtFoodCustNameThree As String
  Public txtFoodCustThreeValue As String
  Public cmbFoodCustThreePP As String
  Public lblFoodCustThreeSub As String

  ''' <summary>
  ''' Home section, printed after Food and before Health. It has no user-named custom lines.
  ''' </summary>
  Public txtHomeMortgageOrRentValue As String
  Public cmbHomeMortgageOrRentPP As String
  Public lblHomeMortgageOrRentSub As String

  ''' <summary>
  ''' Council rates line, printed under the label Council Rates.
  ''' </summary>
  Public txtCouncilRatesValue As String
  Public cmbCouncilRatesPP As String
  Public lblCouncilRatesSub As String

  ''' <summary>
  ''' Water, sewage and refuse are three separate utility lines, each with its own key set, printed
  ''' in that order.
  ''' </summary>
  Public txtWaterValue As String
  Public cmbWaterPP As String
  Public lblWaterSub As String

  Public txtSewageValue As String
  Public cmbSewagePP As String
  Public lblSewageSub As String

  Public txtRefuseValue As String
  Public cmbRefusePP As String
  Public lblRefuseSub As String

  ''' <summary>
  ''' Electricity and gas lines follow the refuse line in the report.
  ''' </summary>
  Public txtElectricityValue As String
  Public cmbElectricityPP As String
  Public lblElectricitySub As String

  Public txtGasValue As String
  Public cmbGasPP As String
  Public lblGasSub As String

  ''' <summary>
  ''' Three phone lines follow: home, mobile, and the partner's mobile, each read from its own keys.
  ''' </summary>
  Public txtHomePhoneValue As String
  Public cmbHomePhonePP As String
  Public lblHomePhoneSub As String

  Public txtMobilePhoneValue As String
  Public cmbMobilePhonePP As String
  Public lblMobilePhoneSub As String

  Public txtMobilePhonePartnerValue As String
  Public cmbMobilePhonePartnerPP As String
  Public lblMobilePhonePartnerSub As String

  ''' <summary>
  ''' Body corp line, printed under the label Body Corp.
  ''' </summary>
  Public txtBodyCorpValue As String
  Public cmbBodyCorpPP As String
  Public lblBodyCorpSub As String

  ''' <summary>
  ''' Renovations line, followed in the report by furniture or appliances.
  ''' </summary>
  Public txtRenovationsValue As String
  Public cmbRenovationsPP As String
  Public lblRenovationsSub As String

  Public txtFurnitureOrAppliancesValue As String
  Public cmbFurnitureOrAppliancesPP As String
  Public lblFurnitureOrAppliancesSub As String

  ''' <summary>
  ''' Home insurance reads txtInsuranceValue, cmbInsurancePP and lblInsuranceSub. The transport
  ''' insurance fields further down are a separate set ending in Insurances, so the two sets of keys
  ''' differ only by that s.
  ''' </summary>
  Public txtInsuranceValue As String
  Public cmbInsurancePP As String
  Public lblInsuranceSub As String

  ''' <summary>
  ''' Garden line, the last line of the Home section.
  ''' </summary>
  Public txtGardenValue As String
  Public cmbGardenPP As String
  Public lblGardenSub As String

  ''' <summary>
  ''' Health section. The doctor line's fields and keys use Doc, and the report prints it under the
  ''' label Doctor.
  ''' </summary>
  Public txtDocValue As String
  Public cmbDocPP As String
  Public lblDocSub As String

  ''' <summary>
  ''' Dentist, optometrist, specialist and pharmacy lines follow the doctor line in that order.
  ''' </summary>
  Public txtDentistValue As String
  Public cmbDentistPP As String
  Public lblDentistSub As String

  Public txtOptometristValue As String
  Public cmbOptometristPP As String
  Public lblOptometristSub As String

  Public txtSpecialistValue As String
  Public cmbSpecialistPP As String
  Public lblSpecialistSub As String

  Public txtPharmacyValue As String
  Public cmbPharmacyPP As String
  Public lblPharmacySub As String

  ''' <summary>
  ''' Custom Health lines use HealthCustCat in their names and keys and are labelled Health Cust One
  ''' Name and Health Cust Two Name.
  ''' </summary>
  Public txtHealthCustCatOneName As String
  Public txtHealthCustCatOneValue As String
  Public cmbHealthCustCatOnePP As String
  Public lblHealthCustCatOneSub As String

  ''' <summary>
  ''' Second custom Health line. It closes the Health section.
  ''' </summary>
  Public txtHealthCustCatTwoName As String
  Public txtHealthCustCatTwoValue As String
  Public cmbHealthCustCatTwoPP As String
  Public lblHealthCustCatTwoSub As String

  ''' <summary>
  ''' Other section: pet care, subscriptions, books, gifts and donations, then two custom lines.
  ''' </summary>
  Public txtPetCareValue As String
  Public cmbPetCarePP As String
  Public lblPetCareSub As String

  Public txtSubscriptionsValue As String
  Public cmbSubscriptionsPP As String
  Public lblSubscriptionsSub As String

  Public txtBooksValue As String
  Public cmbBooksPP As String
  Public lblBooksSub As String

  Public txtGiftsValue As String
  Public cmbGiftsPP As String
  Public lblGiftsSub As String

  Public txtDonationsValue As String
  Public cmbDonationsPP As String
  Public lblDonationsSub As String

  ''' <summary>
  ''' Custom Other lines follow the same name-then-number pattern as the custom Food lines, as in
  ''' txtOtherCustNameOne next to txtOtherCustOneValue.
  ''' </summary>
  Public txtOtherCustNameOne As String
  Public txtOtherCustOneValue As String
  Public cmbOtherCustOnePP As String
  Public lblOtherCustOneSub As String

  Public txtOtherCustNameTwo As String
  Public txtOtherCustTwoValue As String
  Public cmbOtherCustTwoPP As String
  Public lblOtherCustTwoSub As String

#Region " Personal data "

  ''' <summary>
  ''' Personal section. These fields drop the Value, PP and Sub suffixes. The txt field is printed
  ''' as the value, the cbo field as the period and the lbl field as the subtotal, and all three
  ''' share one base name.
  ''' </summary>
  Public txtSelfClothingShoes As String
  Public cboSelfClothingShoes As String
  Public lblSelfClothingShoes As String

  ''' <summary>
  ''' The subtotal field and its key are spelled lblSelfHairCar, and lblSelfToiletrie below is
  ''' spelled the same way as its key; the sender's keys must use these exact spellings.
  ''' </summary>
  Public txtSelfHairCare As String
  Public cboSelfHairCare As String
  Public lblSelfHairCar As String

  Public txtSelfToiletries As String
  Public cboSelfToiletries As String
  Public lblSelfToiletrie As String

  ''' <summary>
  ''' Partner lines mirror the self lines. lblPartnerClothingShoe, lblPartnerHairCar and
  ''' lblPartnerToiletriesCosmetic are each shorter than the matching txt name, and their keys match
  ''' the field names.
  ''' </summary>
  Public txtPartnerClothingShoes As String
  Public cboPartnerClothingShoes As String
  Public lblPartnerClothingShoe As String

  Public txtPartnerHairCare As String
  Public cboPartnerHairCare As String
  Public lblPartnerHairCar As String

  Public txtPartnerToiletriesCosmetics As String
  Public cboPartnerToiletriesCosmetics As String
  Public lblPartnerToiletriesCosmetic As String

  ''' <summary>
  ''' Custom Personal lines put the number in the middle of the name, as in txtCustomNameOnePers,
  ''' and the period field is spelled cboCustomePPOnePers. The report labels them Personal Cus Name
  ''' One and Two.
  ''' </summary>
  Public txtCustomNameOnePers As String
  Public txtCustomOneValuePers As String
  Public cboCustomePPOnePers As String
  Public lblCustomSubOnePers As String

  Public txtCustomNameTwoPers As String
  Public txtCustomTwoValuePers As String
  Public cboCustomePPTwoPers As String
  Public lblCustomSubTwoPers As String

#End Region

#Region " Transport Data "

  ''' <summary>
  ''' Transport section. The subtotal fields here end in SubTotal, as in the Entertainment section.
  ''' </summary>
  Public txtRegistrationValue As String
  Public cboRegistrationPP As String
  Public lblRegistrationSubTotal As String

  ''' <summary>
  ''' Transport insurance. The trailing s in Insurances keeps this set apart from the home
  ''' txtInsuranceValue set.
  ''' </summary>
  Public txtInsurancesValue As String
  Public cboInsurancesPP As String
  Public lblInsurancesSubTotal As String

  Public txtAssociationsValue As String
  Public cboAssociationsPP As String
  Public lblAssociationsSubTotal As String

  Public txtMaintenanceValue As String
  Public cboMaintenancePP As String
  Public lblMaintenanceSubTotal As String

  ''' <summary>
  ''' Petrol and oil line, printed under the label Petrol and Oil.
  ''' </summary>
  Public txtPetrolOilValue As String
  Public cboPetrolOilPP As String
  Public lblPetrolOilSubTotal As String

  Public txtRepaymentsValue As String
  Public cboRepaymentsPP As String
  Public lblRepaymentsSubTotal As String

  ''' <summary>
  ''' Public transport line. Its Period and Subtotal labels contain two spaces after Transport.
  ''' </summary>
  Public txtPublicTransportValue As String
  Public cboPublicTransportPP As String
  Public lblPublicTransportSubTotal As String

  ''' <summary>
  ''' Custom Transport lines use TransportCat in their names and keys and print under the labels
  ''' Transport Cus Name One and Two.
  ''' </summary>
  Public txtTransportCatOneName As String
  Public txtTransportCatOneValue As String
  Public cboTransportCatOnePP As String
  Public lblTransportCatOneSubTotal As String

  Public txtTransportCatTwoName As String
  Public txtTransportCatTwoValue As String
  Public cboTransportCatTwoPP As String
  Public lblTransportCatTwoSubTotal As String

#End Region


#End Region

#Region " Page data "

  ''' <summary>
  ''' The one PrintDocument shared by preview, print and page setup. WithEvents lets the BeginPrint
  ''' and PrintPage handlers below attach through Handles. Because the same instance is reused, page
  ''' settings chosen in page setup carry over to later previews and prints for as long as this form
  ''' exists.
  ''' </summary>
  Private WithEvents pdoc As New Printing.PrintDocument

  ' Set when pdoc starts a new run, so the first PrintPage call begins at the start of the text.
  Private blnNewJob As Boolean

  ''' <summary>
  ''' A print preview renders its pages by running the document, so this handler runs for previews
  ''' as well as real prints, and it always runs before the first PrintPage call of the run.
  ''' </summary>
  Private Sub pdoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdoc.BeginPrint
    blnNewJob = True
  End Sub


#End Region


  ''' <summary>
  ''' Shows the report in a preview window. Errors while loading the icon are absorbed inside. Any
  ''' other error, for example from the preview's own run through the document, ends in the message
  ''' box. The dialog and any icon are disposed whatever happens.
  ''' </summary>
  Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click

    '#########################################################################################################
    'A dialog which displays a preview of how the page would be physically printed out
    '#########################################################################################################

    Dim doPrintPreview As New PrintPreviewDialog()
    ' Used here only for AppPath, to locate the icon file.
    Dim dalTempMethod As New DataAccessLayer.DataAccesslayer()

    Dim applicationPath As String = dalTempMethod.AppPath()

    Dim appicon As String = ""
    ' Declared outside the Try so the Finally block can dispose it. It stays Nothing if the Icon
    ' constructor throws.
    Dim myIcon As Icon = Nothing

    ' The file name is appended directly to AppPath, with no separator added here, so the icon is
    ' found only when AppPath already ends with one.
    appicon = applicationPath & "BB.ico"

    ' The outer Try covers binding the document and showing the dialog. The inner Try covers only
    ' the icon, so a missing icon never reaches the outer message box.
    Try

      '#########################################################################################################
      'This section of code checks to see if it can find the application icon before assigning it
      'to the application. This prevents the string path being used from crashing the printing form 
      'if the icon cannot be found
      '#########################################################################################################

      Try


        ' Throws if the file is missing or is not a readable icon. That skips the next line and
        ' leaves the preview's Icon unchanged.
        myIcon = New Icon(appicon)

        doPrintPreview.Icon = myIcon

      Catch x As Exception

        '#########################################################################################################
        'This allows the Program to continue to run
        '#########################################################################################################

      End Try

      '#########################################################################################################
      'This section will load up the Print Preview dialog
      '#########################################################################################################

      doPrintPreview.Document = pdoc

      ' Mono's preview keeps a status-dialog controller it finds on pdoc and leaves its own there,
      ' so Print and the next preview would go to the wrong place; a plain one keeps them apart.
      If Environment.OSVersion.Platform = PlatformID.Unix Then pdoc.PrintController = New Printing.StandardPrintController()
      ' Modal: it returns only when the user closes the preview. While it is open, the pages are
      ' produced through pdoc's BeginPrint and PrintPage handlers.
      doPrintPreview.ShowDialog()
      ' Runs after the dialog closes and replaces whatever controller the preview left on pdoc,
      ' before the next print or preview uses it. On other platforms the controller is left as it
      ' was.
      If Environment.OSVersion.Platform = PlatformID.Unix Then pdoc.PrintController = New Printing.StandardPrintController()
    Catch x As Exception

      ' Me.Text, the form's caption, is used as the message box title.
      MessageBox.Show("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Printing to work.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

    Finally

      ' Runs on both success and failure, so the dialog never outlives this click.
      doPrintPreview.Dispose()
      ' myIcon is Nothing when the icon failed to load, and this check avoids calling Dispose on
      ' Nothing on that path.
      If myIcon IsNot Nothing Then myIcon.Dispose()

    End Try
  End Sub

  ''' <summary>
  ''' Lets the user pick a printer and options, then prints. Cancelling the dialog prints nothing.
  ''' Failures from Print itself are caught and reported, but only after the user has confirmed.
  ''' </summary>
  Private Sub btnPrintDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintDialog.Click

    '#########################################################################################################
    'This section brings up the Printing options dialog
    '#########################################################################################################

    Dim doPrint As New PrintDialog()

    ' Binding the document means the printer chosen in the dialog is written to pdoc's printer
    ' settings, and the following Print call uses those settings.
    doPrint.Document = pdoc

    ' Only an OK result prints. Any other result returns without touching pdoc.
    If doPrint.ShowDialog() = DialogResult.OK Then

      Try
        ' Runs the whole job on this thread through BeginPrint and one PrintPage call per page, so
        ' the printed text is txtPrintData.Text as it stands now.
        pdoc.Print()
      Catch x As Exception
        MessageBox.Show("An error occurred while trying to print the document. Make sure you currently have access to a printer. A printer must be connected and accessible for Printing to work.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try

    End If

  End Sub

  ''' <summary>
  ''' Lets the user choose paper, orientation and margins. PrintPage reads these from
  ''' pdoc.DefaultPageSettings on every page, so a change here affects the next preview or print.
  ''' </summary>
  Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click

    '#########################################################################################################
    'This section brings up the dialog with the page setup dialog box. The page setup allows the user
    'to configure their paper types that they intend to print with.
    '#########################################################################################################

    Dim doPageSetup As New PageSetupDialog()

    With doPageSetup
      .Document = pdoc
      ' Starting from the document's current settings means the dialog opens on the user's last
      ' choice instead of fresh defaults.
      .PageSettings = pdoc.DefaultPageSettings
    End With

    If doPageSetup.ShowDialog() = DialogResult.OK Then

      ' Hands the dialog's settings back to the document. On Cancel this assignment is skipped.
      pdoc.DefaultPageSettings = doPageSetup.PageSettings

    End If

  End Sub

  ''' <summary>
  ''' Copies each entry the caller put in printHashData into the matching field, using fixed keys. A
  ''' missing key gives Nothing, which ends up as an empty value in the report rather than an error.
  ''' If printHashData itself is Nothing, the first lookup throws. Call this before the form's Load
  ''' event, because Print_Load reads these fields only once.
  ''' </summary>
  Public Sub GetIncomingData(ByVal printHashData As Hashtable)

    '#########################################################################################################
    'This section retrieves data from the Budget form which has been populated within the hash table
    'This is used so that multiple items can be passed from one form to another in one function as well
    'as using variables that have form level scope. Passing the data back and forth through a construct like
    'this ensures that data does not need to be passed through in set collections in the correct order, and
    'that the correct data will always be retrieved from the module
    '#########################################################################################################

    childrenWeeklyGrandTot = CType(printHashData.Item("childrenWeeklyGrandTotal"), String)
    ' CType to String converts whatever object the sender stored: a String passes through as it
    ' is, and a number becomes its text form.
    childrenFortnightlyGrandTot = CType(printHashData.Item("childrenFortnightlyGrandTotal"), String)
    childrenMonthlyGrandTot = CType(printHashData.Item("childrenMonthlyGrandTotal"), String)
    childrenQuarterlyGrandTot = CType(printHashData.Item("childrenQuarterlyGrandTotal"), String)
    childrenSixMonthlyGrandTot = CType(printHashData.Item("childrenSixMonthlyGrandTotal"), String)
    childrenAnnuallyGrandTot = CType(printHashData.Item("childrenAnnuallyGrandTotal"), String)
    childrenYearlyTot = CType(printHashData.Item("childrenYearlyTotal"), String)

    ' The Other totals are read second, matching their place in the printed totals block.
    otherWeeklyGrandTot = CType(printHashData.Item("otherWeeklyGrandTotal"), String)
    otherFortnightlyGrandTot = CType(printHashData.Item("otherFortnightlyGrandTotal"), String)
    otherMonthlyGrandTot = CType(printHashData.Item("otherMonthlyGrandTotal"), String)
    otherQuarterlyGrandTot = CType(printHashData.Item("otherQuarterlyGrandTotal"), String)
    otherSixMonthlyGrandTot = CType(printHashData.Item("otherSixMonthlyGrandTotal"), String)
    otherAnnuallyGrandTot = CType(printHashData.Item("otherAnnuallyGrandTotal"), String)
    otherYearlyTot = CType(printHashData.Item("otherYearlyTotal"), String)

    ' Home totals keys follow the category-plus-GrandTotal pattern, with homeYearlyTotal as the
    ' seventh.
    homeWeeklyGrandTot = CType(printHashData.Item("homeWeeklyGrandTotal"), String)
    homeFortnightlyGrandTot = CType(printHashData.Item("homeFortnightlyGrandTotal"), String)
    homeMonthlyGrandTot = CType(printHashData.Item("homeMonthlyGrandTotal"), String)
    homeQuarterlyGrandTot = CType(printHashData.Item("homeQuarterlyGrandTotal"), String)
    homeSixMonthlyGrandTot = CType(printHashData.Item("homeSixMonthlyGrandTotal"), String)
    homeAnnuallyGrandTot = CType(printHashData.Item("homeAnnuallyGrandTotal"), String)
    homeYearlyTot = CType(printHashData.Item("homeYearlyTotal"), String)

    ' Financial totals keys use the short prefix fin.
    finWeeklyGrandTot = CType(printHashData.Item("finWeeklyGrandTotal"), String)
    finFortnightlyGrandTot = CType(printHashData.Item("finFortnightlyGrandTotal"), String)
    finMonthlyGrandTot = CType(printHashData.Item("finMonthlyGrandTotal"), String)
    finQuarterlyGrandTot = CType(printHashData.Item("finQuarterlyGrandTotal"), String)
    finSixMonthlyGrandTot = CType(printHashData.Item("finSixMonthlyGrandTotal"), String)
    finAnnuallyGrandTot = CType(printHashData.Item("finAnnuallyGrandTotal"), String)
    finYearlyTot = CType(printHashData.Item("finYearlyTotal"), String)

    ' Entertainment totals keys use the prefix enter.
    enterWeeklyGrandTot = CType(printHashData.Item("enterWeeklyGrandTotal"), String)
    enterFortnightlyGrandTot = CType(printHashData.Item("enterFortnightlyGrandTotal"), String)
    enterMonthlyGrandTot = CType(printHashData.Item("enterMonthlyGrandTotal"), String)
    enterQuarterlyGrandTot = CType(printHashData.Item("enterQuarterlyGrandTotal"), String)
    enterSixMonthlyGrandTot = CType(printHashData.Item("enterSixMonthlyGrandTotal"), String)
    enterAnnuallyGrandTot = CType(printHashData.Item("enterAnnuallyGrandTotal"), String)
    enterYearlyTot = CType(printHashData.Item("enterYearlyTotal"), String)

    ' Personal totals keys use the prefix pers.
    persWeeklyGrandTot = CType(printHashData.Item("persWeeklyGrandTotal"), String)
    persFortnightlyGrandTot = CType(printHashData.Item("persFortnightlyGrandTotal"), String)
    persMonthlyGrandTot = CType(printHashData.Item("persMonthlyGrandTotal"), String)
    persQuarterlyGrandTot = CType(printHashData.Item("persQuarterlyGrandTotal"), String)
    persSixMonthlyGrandTot = CType(printHashData.Item("persSixMonthlyGrandTotal"), String)
    persAnnuallyGrandTot = CType(printHashData.Item("persAnnuallyGrandTotal"), String)
    persYearlyTot = CType(printHashData.Item("persYearlyTotal"), String)

    ' Transport totals keys use the prefix trans.
    transWeeklyGrandTot = CType(printHashData.Item("transWeeklyGrandTotal"), String)
    transFortnightlyGrandTot = CType(printHashData.Item("transFortnightlyGrandTotal"), String)
    transMonthlyGrandTot = CType(printHashData.Item("transMonthlyGrandTotal"), String)
    transQuarterlyGrandTot = CType(printHashData.Item("transQuarterlyGrandTotal"), String)
    transSixMonthlyGrandTot = CType(printHashData.Item("transSixMonthlyGrandTotal"), String)
    transAnnuallyGrandTot = CType(printHashData.Item("transAnnuallyGrandTotal"), String)
    transYearlyTot = CType(printHashData.Item("transYearlyTotal"), String)

    ' Health totals keys use the full word health.
    healthWeeklyGrandTot = CType(printHashData.Item("healthWeeklyGrandTotal"), String)
    healthFortnightlyGrandTot = CType(printHashData.Item("healthFortnightlyGrandTotal"), String)
    healthMonthlyGrandTot = CType(printHashData.Item("healthMonthlyGrandTotal"), String)
    healthQuarterlyGrandTot = CType(printHashData.Item("healthQuarterlyGrandTotal"), String)
    healthSixMonthlyGrandTot = CType(printHashData.Item("healthSixMonthlyGrandTotal"), String)
    healthAnnuallyGrandTot = CType(printHashData.Item("healthAnnuallyGrandTotal"), String)
    healthYearlyTot = CType(printHashData.Item("healthYearlyTotal"), String)

    ' Food totals keys use the full word food.
    foodWeeklyGrandTot = CType(printHashData.Item("foodWeeklyGrandTotal"), String)
    foodFortnightlyGrandTot = CType(printHashData.Item("foodFortnightlyGrandTotal"), String)
    foodMonthlyGrandTot = CType(printHashData.Item("foodMonthlyGrandTotal"), String)
    foodQuarterlyGrandTot = CType(printHashData.Item("foodQuarterlyGrandTotal"), String)
    foodSixMonthlyGrandTot = CType(printHashData.Item("foodSixMonthlyGrandTotal"), String)
    foodAnnuallyGrandTot = CType(printHashData.Item("foodAnnuallyGrandTotal"), String)
    foodYearlyTot = CType(printHashData.Item("foodYearlyTotal"), String)

    ' The grand keys end in Total right after the period name, with no Grand in the suffix, as in
    ' grandWeeklyTotal.
    grandWeeklyTot = CType(printHashData.Item("grandWeeklyTotal"), String)
    grandFortnightlyTot = CType(printHashData.Item("grandFortnightlyTotal"), String)
    grandMonthlyTot = CType(printHashData.Item("grandMonthlyTotal"), String)
    grandQuarterlyTot = CType(printHashData.Item("grandQuarterlyTotal"), String)
    grandSixMonthlyTot = CType(printHashData.Item("grandSixMonthlyTotal"), String)
    grandAnnuallyTot = CType(printHashData.Item("grandAnnuallyTotal"), String)
    grandYearlyTot = CType(printHashData.Item("grandYearlyTotal"), String)


#Region " Children Section "

    ' The Children keys are the field names themselves, with no control prefix.
    ChildrenClothingValue = CType(printHashData.Item("ChildrenClothingValue"), String)
    ChildrenClothingPP = CType(printHashData.Item("ChildrenClothingPP"), String)
    ChildrenClothingSub = CType(printHashData.Item("ChildrenClothingSub"), String)

    ChildrenChildCareValue = CType(printHashData.Item("ChildrenChildCareValue"), String)
    ChildrenChildCarePP = CType(printHashData.Item("ChildrenChildCarePP"), String)
    ChildrenChildCareSub = CType(printHashData.Item("ChildrenChildCareSub"), String)

    ChildrenEduFeeValue = CType(printHashData.Item("ChildrenEduFeeValue"), String)
    ChildrenEduFeePP = CType(printHashData.Item("ChildrenEduFeePP"), String)
    ChildrenEduFeeSub = CType(printHashData.Item("ChildrenEduFeeSub"), String)

    ChildrenSportValue = CType(printHashData.Item("ChildrenSportValue"), String)
    ChildrenSportPP = CType(printHashData.Item("ChildrenSportPP"), String)
    ChildrenSportSub = CType(printHashData.Item("ChildrenSportSub"), String)

    ChildrenAllowancesValue = CType(printHashData.Item("ChildrenAllowancesValue"), String)
    ChildrenAllowancesPP = CType(printHashData.Item("ChildrenAllowancesPP"), String)
    ChildrenAllowancesSub = CType(printHashData.Item("ChildrenAllowancesSub"), String)

    ' Each custom Children line reads four keys, the extra one holding the name the user gave the
    ' line.
    ChildrenCustomOneName = CType(printHashData.Item("ChildrenCustomOneName"), String)
    ChildrenCustomOneValue = CType(printHashData.Item("ChildrenCustomOneValue"), String)
    ChildrenCustomOnePP = CType(printHashData.Item("ChildrenCustomOnePP"), String)
    ChildrenCustomOneSub = CType(printHashData.Item("ChildrenCustomOneSub"), String)

    ' The Custome spelling is part of these keys, not only of the field names.
    ChildrenCustomeTwoName = CType(printHashData.Item("ChildrenCustomeTwoName"), String)
    ChildrenCustomeTwoValue = CType(printHashData.Item("ChildrenCustomeTwoValue"), String)
    ChildrenCustomeTwoPP = CType(printHashData.Item("ChildrenCustomeTwoPP"), String)
    ChildrenCustomeTwoSub = CType(printHashData.Item("ChildrenCustomeTwoSub"), String)


#End Region

    '#########################################################################################################
    'This segment takes variables which are usually extracted from one button are placed individually into
    'the text box during the print process. They are passed in to 2 locations as a variable and stored within
    'the variables which are variable to this form.
    '#########################################################################################################

    txtRestaurantsBarsValue = CType(printHashData.Item("txtRestaurantsBarsValue"), String)
    ' Each line below reads a key spelled exactly like the field it fills. Renaming a field
    ' therefore does not change its key, but the key string must match what the sender stored.
    cboRestaurantsBarsPP = CType(printHashData.Item("cboRestaurantsBarsPP"), String)
    lblRestaurantsBarsSubTotal = CType(printHashData.Item("lblRestaurantsBarsSubTotal"), String)

    txtConcertsTheatersValue = CType(printHashData.Item("txtConcertsTheatersValue"), String)
    cboConcertsTheatersPP = CType(printHashData.Item("cboConcertsTheatersPP"), String)
    lblConcertsTheatersSubTotal = CType(printHashData.Item("lblConcertsTheatersSubTotal"), String)

    txtMoviesVideosValue = CType(printHashData.Item("txtMoviesVideosValue"), String)
    cboMoviesVideosPP = CType(printHashData.Item("cboMoviesVideosPP"), String)
    lblMoviesVideosSubTotal = CType(printHashData.Item("lblMoviesVideosSubTotal"), String)

    ' These keys end in Values, plural, the same as the fields.
    txtCDsDVDsValues = CType(printHashData.Item("txtCDsDVDsValues"), String)
    cboCDsDVDsPP = CType(printHashData.Item("cboCDsDVDsPP"), String)
    lblCDsDVDsSubTotal = CType(printHashData.Item("lblCDsDVDsSubTotal"), String)

    txtSportsFitnessValues = CType(printHashData.Item("txtSportsFitnessValues"), String)
    cboSportsFitnessPP = CType(printHashData.Item("cboSportsFitnessPP"), String)
    lblSportsFitnessSubTotal = CType(printHashData.Item("lblSportsFitnessSubTotal"), String)

    txtClubsHobbiesValues = CType(printHashData.Item("txtClubsHobbiesValues"), String)
    cboClubsHobbiesPP = CType(printHashData.Item("cboClubsHobbiesPP"), String)
    lblClubsHobbiesSubTotal = CType(printHashData.Item("lblClubsHobbiesSubTotal"), String)

    ' Custom Entertainment lines read four keys each, including the line's name.
    txtEnterCusOneName = CType(printHashData.Item("txtEnterCusOneName"), String)
    txtEnterCusOneValue = CType(printHashData.Item("txtEnterCusOneValue"), String)
    cboEnterCusOnePP = CType(printHashData.Item("cboEnterCusOnePP"), String)
    lblEnterCusOneSubTotal = CType(printHashData.Item("lblEnterCusOneSubTotal"), String)

    txtEnterCusTwoName = CType(printHashData.Item("txtEnterCusTwoName"), String)
    txtEnterCusTwoValue = CType(printHashData.Item("txtEnterCusTwoValue"), String)
    cboEnterCusTwoPP = CType(printHashData.Item("cboEnterCusTwoPP"), String)
    lblEnterCusTwoSubTotal = CType(printHashData.Item("lblEnterCusTwoSubTotal"), String)

    ' Financial keys end in Sub for the subtotals.
    txtPersonalLoansValue = CType(printHashData.Item("txtPersonalLoansValue"), String)
    cboPersonalLoansPP = CType(printHashData.Item("cboPersonalLoansPP"), String)
    lblPersonalLoansSub = CType(printHashData.Item("lblPersonalLoansSub"), String)

    txtCreditCardsValue = CType(printHashData.Item("txtCreditCardsValue"), String)
    cboCreditCardsPP = CType(printHashData.Item("cboCreditCardsPP"), String)
    lblCreditCardsSub = CType(printHashData.Item("lblCreditCardsSub"), String)

    txtBankFeesAndChargesValue = CType(printHashData.Item("txtBankFeesAndChargesValue"), String)
    cboBankFeesAndChargesPP = CType(printHashData.Item("cboBankFeesAndChargesPP"), String)
    lblBankFeesAndChargesSub = CType(printHashData.Item("lblBankFeesAndChargesSub"), String)

    ' The self and partner tax and insurance lines each read their own three keys.
    txtSelfTaxValue = CType(printHashData.Item("txtSelfTaxValue"), String)
    cboSelfTaxPP = CType(printHashData.Item("cboSelfTaxPP"), String)
    lblSelfTaxSub = CType(printHashData.Item("lblSelfTaxSub"), String)

    txtSelfInsuranceValue = CType(printHashData.Item("txtSelfInsuranceValue"), String)
    cboSelfInsurancePP = CType(printHashData.Item("cboSelfInsurancePP"), String)
    lblSelfInsuranceSub = CType(printHashData.Item("lblSelfInsuranceSub"), String)

    txtPartnerTaxValue = CType(printHashData.Item("txtPartnerTaxValue"), String)
    cboPartnerTaxPP = CType(printHashData.Item("cboPartnerTaxPP"), String)
    lblPartnerTaxSub = CType(printHashData.Item("lblPartnerTaxSub"), String)

    txtPartnerInsuranceValue = CType(printHashData.Item("txtPartnerInsuranceValue"), String)
    cboPartnerInsurancePP = CType(printHashData.Item("cboPartnerInsurancePP"), String)
    lblPartnerInsuranceSub = CType(printHashData.Item("lblPartnerInsuranceSub"), String)

    ' Custom Financial keys use FinanCust.
    txtFinanCustOneName = CType(printHashData.Item("txtFinanCustOneName"), String)
    txtFinanCustOneValue = CType(printHashData.Item("txtFinanCustOneValue"), String)
    cboFinanCustOnePP = CType(printHashData.Item("cboFinanCustOnePP"), String)
    lblFinanCustOneSub = CType(printHashData.Item("lblFinanCustOneSub"), String)

    txtFinanCustTwoName = CType(printHashData.Item("txtFinanCustTwoName"), String)
    txtFinanCustTwoValue = CType(printHashData.Item("txtFinanCustTwoValue"), String)
    cboFinanCustTwoPP = CType(printHashData.Item("cboFinanCustTwoPP"), String)
    lblFinanCustTwoSub = CType(printHashData.Item("lblFinanCustTwoSub"), String)

    ' Food, Home, Health and Other read their period keys with the cmb prefix. Personal and
    ' Transport go back to cbo.
    txtSupermarketValue = CType(printHashData.Item("txtSupermarketValue"), String)
    cmbSupermarketPP = CType(printHashData.Item("cmbSupermarketPP"), String)
    lblSupermarketSub = CType(printHashData.Item("lblSupermarketSub"), String)

    txtFruitVegetablesValue = CType(printHashData.Item("txtFruitVegetablesValue"), String)
    cmbFruitVegetablesPP = CType(printHashData.Item("cmbFruitVegetablesPP"), String)
    lblFruitVegetablesSub = CType(printHashData.Item("lblFruitVegetablesSub"), String)

    txtButcherValue = CType(printHashData.Item("txtButcherValue"), String)
    cmbButcherPP = CType(printHashData.Item("cmbButcherPP"), String)
    lblButcherSub = CType(printHashData.Item("lblButcherSub"), String)

    txtAlcoholValue = CType(printHashData.Item("txtAlcoholValue"), String)
    cmbAlcoholPP = CType(printHashData.Item("cmbAlcoholPP"), String)
    lblAlcoholSub = CType(printHashData.Item("lblAlcoholSub"), String)

    ' Three custom Food lines are read, and their name keys put the number last, as in
    ' txtFoodCustNameOne.
    txtFoodCustNameOne = CType(printHashData.Item("txtFoodCustNameOne"), String)
    txtFoodCustOneValue = CType(printHashData.Item("txtFoodCustOneValue"), String)
    cmbFoodCustOnePP = CType(printHashData.Item("cmbFoodCustOnePP"), String)
    lblFoodCustOneSub = CType(printHashData.Item("lblFoodCustOneSub"), String)

    txtFoodCustNameTwo = CType(printHashData.Item("txtFoodCustNameTwo"), String)
    txtFoodCustTwoValue = CType(printHashData.Item("txtFoodCustTwoValue"), String)
    cmbFoodCustTwoPP = CType(printHashData.Item("cmbFoodCustTwoPP"), String)
    lblFoodCustTwoSub = CType(printHashData.Item("lblFoodCustTwoSub"), String)

    txtFoodCustNameThree = CType(printHashData.Item("txtFoodCustNameThree"), String)
    txtFoodCustThreeValue = CType(printHashData.Item("txtFoodCustThreeValue"), String)
    cmbFoodCustThreePP = CType(printHashData.Item("cmbFoodCustThreePP"), String)
    lblFoodCustThreeSub = CType(printHashData.Item("lblFoodCustThreeSub"), String)

    ' Home section keys, read in the same order in which they are printed.
    txtHomeMortgageOrRentValue = CType(printHashData.Item("txtHomeMortgageOrRentValue"), String)
    cmbHomeMortgageOrRentPP = CType(printHashData.Item("cmbHomeMortgageOrRentPP"), String)
    lblHomeMortgageOrRentSub = CType(printHashData.Item("lblHomeMortgageOrRentSub"), String)

    txtCouncilRatesValue = CType(printHashData.Item("txtCouncilRatesValue"), String)
    cmbCouncilRatesPP = CType(printHashData.Item("cmbCouncilRatesPP"), String)
    lblCouncilRatesSub = CType(printHashData.Item("lblCouncilRatesSub"), String)

    txtWaterValue = CType(printHashData.Item("txtWaterValue"), String)
    cmbWaterPP = CType(printHashData.Item("cmbWaterPP"), String)
    lblWaterSub = CType(printHashData.Item("lblWaterSub"), String)

    txtSewageValue = CType(printHashData.Item("txtSewageValue"), String)
    cmbSewagePP = CType(printHashData.Item("cmbSewagePP"), String)
    lblSewageSub = CType(printHashData.Item("lblSewageSub"), String)

    txtRefuseValue = CType(printHashData.Item("txtRefuseValue"), String)
    cmbRefusePP = CType(printHashData.Item("cmbRefusePP"), String)
    lblRefuseSub = CType(printHashData.Item("lblRefuseSub"), String)

    txtElectricityValue = CType(printHashData.Item("txtElectricityValue"), String)
    cmbElectricityPP = CType(printHashData.Item("cmbElectricityPP"), String)
    lblElectricitySub = CType(printHashData.Item("lblElectricitySub"), String)

    txtGasValue = CType(printHashData.Item("txtGasValue"), String)
    cmbGasPP = CType(printHashData.Item("cmbGasPP"), String)
    lblGasSub = CType(printHashData.Item("lblGasSub"), String)

    ' The three phone lines read separate key sets, one of them for the partner's mobile.
    txtHomePhoneValue = CType(printHashData.Item("txtHomePhoneValue"), String)
    cmbHomePhonePP = CType(printHashData.Item("cmbHomePhonePP"), String)
    lblHomePhoneSub = CType(printHashData.Item("lblHomePhoneSub"), String)

    txtMobilePhoneValue = CType(printHashData.Item("txtMobilePhoneValue"), String)
    cmbMobilePhonePP = CType(printHashData.Item("cmbMobilePhonePP"), String)
    lblMobilePhoneSub = CType(printHashData.Item("lblMobilePhoneSub"), String)

    txtMobilePhonePartnerValue = CType(printHashData.Item("txtMobilePhonePartnerValue"), String)
    cmbMobilePhonePartnerPP = CType(printHashData.Item("cmbMobilePhonePartnerPP"), String)
    lblMobilePhonePartnerSub = CType(printHashData.Item("lblMobilePhonePartnerSub"), String)

    txtBodyCorpValue = CType(printHashData.Item("txtBodyCorpValue"), String)
    cmbBodyCorpPP = CType(printHashData.Item("cmbBodyCorpPP"), String)
    lblBodyCorpSub = CType(printHashData.Item("lblBodyCorpSub"), String)

    txtRenovationsValue = CType(printHashData.Item("txtRenovationsValue"), String)
    cmbRenovationsPP = CType(printHashData.Item("cmbRenovationsPP"), String)
    lblRenovationsSub = CType(printHashData.Item("lblRenovationsSub"), String)

    txtFurnitureOrAppliancesValue = CType(printHashData.Item("txtFurnitureOrAppliancesValue"), String)
    cmbFurnitureOrAppliancesPP = CType(printHashData.Item("cmbFurnitureOrAppliancesPP"), String)
    lblFurnitureOrAppliancesSub = CType(printHashData.Item("lblFurnitureOrAppliancesSub"), String)

    ' Home insurance keys. The transport set read later ends in Insurances.
    txtInsuranceValue = CType(printHashData.Item("txtInsuranceValue"), String)
    cmbInsurancePP = CType(printHashData.Item("cmbInsurancePP"), String)
    lblInsuranceSub = CType(printHashData.Item("lblInsuranceSub"), String)

    txtGardenValue = CType(printHashData.Item("txtGardenValue"), String)
    cmbGardenPP = CType(printHashData.Item("cmbGardenPP"), String)
    lblGardenSub = CType(printHashData.Item("lblGardenSub"), String)

    ' Health section keys. The doctor line's keys use Doc.
    txtDocValue = CType(printHashData.Item("txtDocValue"), String)
    cmbDocPP = CType(printHashData.Item("cmbDocPP"), String)
    lblDocSub = CType(printHashData.Item("lblDocSub"), String)

    txtDentistValue = CType(printHashData.Item("txtDentistValue"), String)
    cmbDentistPP = CType(printHashData.Item("cmbDentistPP"), String)
    lblDentistSub = CType(printHashData.Item("lblDentistSub"), String)

    txtOptometristValue = CType(printHashData.Item("txtOptometristValue"), String)
    cmbOptometristPP = CType(printHashData.Item("cmbOptometristPP"), String)
    lblOptometristSub = CType(printHashData.Item("lblOptometristSub"), String)

    txtSpecialistValue = CType(printHashData.Item("txtSpecialistValue"), String)
    cmbSpecialistPP = CType(printHashData.Item("cmbSpecialistPP"), String)
    lblSpecialistSub = CType(printHashData.Item("lblSpecialistSub"), String)

    txtPharmacyValue = CType(printHashData.Item("txtPharmacyValue"), String)
    cmbPharmacyPP = CType(printHashData.Item("cmbPharmacyPP"), String)
    lblPharmacySub = CType(printHashData.Item("lblPharmacySub"), String)

    ' Custom Health keys use HealthCustCat.
    txtHealthCustCatOneName = CType(printHashData.Item("txtHealthCustCatOneName"), String)
    txtHealthCustCatOneValue = CType(printHashData.Item("txtHealthCustCatOneValue"), String)
    cmbHealthCustCatOnePP = CType(printHashData.Item("cmbHealthCustCatOnePP"), String)
    lblHealthCustCatOneSub = CType(printHashData.Item("lblHealthCustCatOneSub"), String)

    txtHealthCustCatTwoName = CType(printHashData.Item("txtHealthCustCatTwoName"), String)
    txtHealthCustCatTwoValue = CType(printHashData.Item("txtHealthCustCatTwoValue"), String)
    cmbHealthCustCatTwoPP = CType(printHashData.Item("cmbHealthCustCatTwoPP"), String)
    lblHealthCustCatTwoSub = CType(printHashData.Item("lblHealthCustCatTwoSub"), String)

    ' Other section keys, followed by its two custom lines.
    txtPetCareValue = CType(printHashData.Item("txtPetCareValue"), String)
    cmbPetCarePP = CType(printHashData.Item("cmbPetCarePP"), String)
    lblPetCareSub = CType(printHashData.Item("lblPetCareSub"), String)

    txtSubscriptionsValue = CType(printHashData.Item("txtSubscriptionsValue"), String)
    cmbSubscriptionsPP = CType(printHashData.Item("cmbSubscriptionsPP"), String)
    lblSubscriptionsSub = CType(printHashData.Item("lblSubscriptionsSub"), String)

    txtBooksValue = CType(printHashData.Item("txtBooksValue"), String)
    cmbBooksPP = CType(printHashData.Item("cmbBooksPP"), String)
    lblBooksSub = CType(printHashData.Item("lblBooksSub"), String)

    txtGiftsValue = CType(printHashData.Item("txtGiftsValue"), String)
    cmbGiftsPP = CType(printHashData.Item("cmbGiftsPP"), String)
    lblGiftsSub = CType(printHashData.Item("lblGiftsSub"), String)

    txtDonationsValue = CType(printHashData.Item("txtDonationsValue"), String)
    cmbDonationsPP = CType(printHashData.Item("cmbDonationsPP"), String)
    lblDonationsSub = CType(printHashData.Item("lblDonationsSub"), String)

    ' Custom Other keys put the number after Name in the name key only.
    txtOtherCustNameOne = CType(printHashData.Item("txtOtherCustNameOne"), String)
    txtOtherCustOneValue = CType(printHashData.Item("txtOtherCustOneValue"), String)
    cmbOtherCustOnePP = CType(printHashData.Item("cmbOtherCustOnePP"), String)
    lblOtherCustOneSub = CType(printHashData.Item("lblOtherCustOneSub"), String)

    txtOtherCustNameTwo = CType(printHashData.Item("txtOtherCustNameTwo"), String)
    txtOtherCustTwoValue = CType(printHashData.Item("txtOtherCustTwoValue"), String)
    cmbOtherCustTwoPP = CType(printHashData.Item("cmbOtherCustTwoPP"), String)
    lblOtherCustTwoSub = CType(printHashData.Item("lblOtherCustTwoSub"), String)

#Region " Personal Data "

    ' Personal keys have no Value, PP or Sub suffix, and some subtotal keys are shorter than the
    ' matching txt key, matching the field names exactly.
    txtSelfClothingShoes = CType(printHashData.Item("txtSelfClothingShoes"), String)
    cboSelfClothingShoes = CType(printHashData.Item("cboSelfClothingShoes"), String)
    lblSelfClothingShoes = CType(printHashData.Item("lblSelfClothingShoes"), String)

    txtSelfHairCare = CType(printHashData.Item("txtSelfHairCare"), String)
    cboSelfHairCare = CType(printHashData.Item("cboSelfHairCare"), String)
    lblSelfHairCar = CType(printHashData.Item("lblSelfHairCar"), String)

    txtSelfToiletries = CType(printHashData.Item("txtSelfToiletries"), String)
    cboSelfToiletries = CType(printHashData.Item("cboSelfToiletries"), String)
    lblSelfToiletrie = CType(printHashData.Item("lblSelfToiletrie"), String)

    txtPartnerClothingShoes = CType(printHashData.Item("txtPartnerClothingShoes"), String)
    cboPartnerClothingShoes = CType(printHashData.Item("cboPartnerClothingShoes"), String)
    lblPartnerClothingShoe = CType(printHashData.Item("lblPartnerClothingShoe"), String)

    txtPartnerHairCare = CType(printHashData.Item("txtPartnerHairCare"), String)
    cboPartnerHairCare = CType(printHashData.Item("cboPartnerHairCare"), String)
    lblPartnerHairCar = CType(printHashData.Item("lblPartnerHairCar"), String)

    txtPartnerToiletriesCosmetics = CType(printHashData.Item("txtPartnerToiletriesCosmetics"), String)
    cboPartnerToiletriesCosmetics = CType(printHashData.Item("cboPartnerToiletriesCosmetics"), String)
    lblPartnerToiletriesCosmetic = CType(printHashData.Item("lblPartnerToiletriesCosmetic"), String)

    ' Custom Personal keys carry the Pers suffix, and their period keys use the Custome spelling.
    txtCustomNameOnePers = CType(printHashData.Item("txtCustomNameOnePers"), String)
    txtCustomOneValuePers = CType(printHashData.Item("txtCustomOneValuePers"), String)
    cboCustomePPOnePers = CType(printHashData.Item("cboCustomePPOnePers"), String)
    lblCustomSubOnePers = CType(printHashData.Item("lblCustomSubOnePers"), String)

    txtCustomNameTwoPers = CType(printHashData.Item("txtCustomNameTwoPers"), String)
    txtCustomTwoValuePers = CType(printHashData.Item("txtCustomTwoValuePers"), String)
    cboCustomePPTwoPers = CType(printHashData.Item("cboCustomePPTwoPers"), String)
    lblCustomSubTwoPers = CType(printHashData.Item("lblCustomSubTwoPers"), String)

#End Region

#Region " Transport Data "

    ' Transport keys end in SubTotal for the subtotals.
    txtRegistrationValue = CType(printHashData.Item("txtRegistrationValue"), String)
    cboRegistrationPP = CType(printHashData.Item("cboRegistrationPP"), String)
    lblRegistrationSubTotal = CType(printHashData.Item("lblRegistrationSubTotal"), String)

    txtInsurancesValue = CType(printHashData.Item("txtInsurancesValue"), String)
    cboInsurancesPP = CType(printHashData.Item("cboInsurancesPP"), String)
    lblInsurancesSubTotal = CType(printHashData.Item("lblInsurancesSubTotal"), String)

    txtAssociationsValue = CType(printHashData.Item("txtAssociationsValue"), String)
    cboAssociationsPP = CType(printHashData.Item("cboAssociationsPP"), String)
    lblAssociationsSubTotal = CType(printHashData.Item("lblAssociationsSubTotal"), String)

    txtMaintenanceValue = CType(printHashData.Item("txtMaintenanceValue"), String)
    cboMaintenancePP = CType(printHashData.Item("cboMaintenancePP"), String)
    lblMaintenanceSubTotal = CType(printHashData.Item("lblMaintenanceSubTotal"), String)

    txtPetrolOilValue = CType(printHashData.Item("txtPetrolOilValue"), String)
    cboPetrolOilPP = CType(printHashData.Item("cboPetrolOilPP"), String)
    lblPetrolOilSubTotal = CType(printHashData.Item("lblPetrolOilSubTotal"), String)

    txtRepaymentsValue = CType(printHashData.Item("txtRepaymentsValue"), String)
    cboRepaymentsPP = CType(printHashData.Item("cboRepaymentsPP"), String)
    lblRepaymentsSubTotal = CType(printHashData.Item("lblRepaymentsSubTotal"), String)

    txtPublicTransportValue = CType(printHashData.Item("txtPublicTransportValue"), String)
    cboPublicTransportPP = CType(printHashData.Item("cboPublicTransportPP"), String)
    lblPublicTransportSubTotal = CType(printHashData.Item("lblPublicTransportSubTotal"), String)

    ' Custom Transport keys use TransportCat.
    txtTransportCatOneName = CType(printHashData.Item("txtTransportCatOneName"), String)
    txtTransportCatOneValue = CType(printHashData.Item("txtTransportCatOneValue"), String)
    cboTransportCatOnePP = CType(printHashData.Item("cboTransportCatOnePP"), String)
    lblTransportCatOneSubTotal = CType(printHashData.Item("lblTransportCatOneSubTotal"), String)

    txtTransportCatTwoName = CType(printHashData.Item("txtTransportCatTwoName"), String)
    txtTransportCatTwoValue = CType(printHashData.Item("txtTransportCatTwoValue"), String)
    cboTransportCatTwoPP = CType(printHashData.Item("cboTransportCatTwoPP"), String)
    lblTransportCatTwoSubTotal = CType(printHashData.Item("lblTransportCatTwoSubTotal"), String)

#End Region

  End Sub

  ''' <summary>
  ''' Builds the report text once, when the form first loads. Any field that is still Nothing at
  ''' that point, because GetIncomingData ran later or a key was absent, prints as an empty value.
  ''' Later changes to the fields do not show up unless txtPrintData.Text is rebuilt.
  ''' </summary>
  Private Sub Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    '#########################################################################################################
    'This section gets all the printing data appended together into a massive block of text. This 
    'is then added to the form during the load process.
    '#########################################################################################################

    Dim showDate As String = Now.Date.ToLongDateString

    ' The whole report is one concatenation. It starts with a title line holding today's long date
    ' in the current culture's format, then the totals for each category and the grand totals,
    ' then the detail lines section by section, each block closed by rows of equals signs, and it
    ' ends with a Document end marker. Lines are separated by vbCrLf, and lines holding only vbTab
    ' act as blank spacers. PrintPage pages through exactly this text, so anything added here
    ' appears in both preview and print.
    txtPrintData.Text = "Basic Budget" & " " & showDate & " " & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Children Totals" & vbCrLf & _
                        vbTab & "Children weekly total: " & Me.childrenWeeklyGrandTot & vbCrLf & _
                        vbTab & "Children fortnightly total: " & Me.childrenFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Children monthly total: " & Me.childrenMonthlyGrandTot & vbCrLf & _
                        vbTab & "Children quarterly total: " & Me.childrenQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Children six monthly total: " & Me.childrenSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Children annual total: " & Me.childrenAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Children yearly total: " & Me.childrenYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Other Totals" & vbCrLf & _
                        vbTab & "Other weekly total: " & Me.otherWeeklyGrandTot & vbCrLf & _
                        vbTab & "Other fortnightly total: " & Me.otherFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Other monthly total: " & Me.otherMonthlyGrandTot & vbCrLf & _
                        vbTab & "Other quarterly total: " & Me.otherQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Other six monthly total: " & Me.otherSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Other annual total: " & Me.otherAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Other yearly total: " & Me.otherYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Home Totals" & vbCrLf & _
                        vbTab & "Home weekly total: " & Me.homeWeeklyGrandTot & vbCrLf & _
                        vbTab & "Home fortnightly total: " & Me.homeFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Home monthly total: " & Me.homeMonthlyGrandTot & vbCrLf & _
                        vbTab & "Home quarterly total: " & Me.homeQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Home six monthly total: " & Me.homeSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Home annual total: " & Me.homeAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Home yearly total: " & Me.homeYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Financial Totals" & vbCrLf & _
                        vbTab & "Financial weekly total: " & Me.finWeeklyGrandTot & vbCrLf & _
                        vbTab & "Financial fortnightly total: " & Me.finFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Financial monthly total: " & Me.finMonthlyGrandTot & vbCrLf & _
                        vbTab & "Financial quarterly total: " & Me.finQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Financial six monthly total: " & Me.finSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Financial annual total: " & Me.finAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Financial yearly total: " & Me.finYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Entertainment Totals" & vbCrLf & _
                        vbTab & "Entertainment weekly total: " & Me.enterWeeklyGrandTot & vbCrLf & _
                        vbTab & "Entertainment fortnightly total: " & Me.enterFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Entertainment monthly total: " & Me.enterMonthlyGrandTot & vbCrLf & _
                        vbTab & "Entertainment quarterly total: " & Me.enterQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Entertainment six monthly total: " & Me.enterSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Entertainment annual total: " & Me.enterAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Entertainment yearly total: " & Me.enterYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Personal Totals" & vbCrLf & _
                        vbTab & "Personal weekly total: " & Me.persWeeklyGrandTot & vbCrLf & _
                        vbTab & "Personal fortnightly total: " & Me.persFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Personal monthly total: " & Me.persMonthlyGrandTot & vbCrLf & _
                        vbTab & "Personal quarterly total: " & Me.persQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Personal six monthly total: " & Me.persSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Personal annual total: " & Me.persAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Personal yearly total: " & Me.persYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Transport Totals" & vbCrLf & _
                        vbTab & "Transport weekly total: " & Me.transWeeklyGrandTot & vbCrLf & _
                        vbTab & "Transport fortnightly total: " & Me.transFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Transport monthly total: " & Me.transMonthlyGrandTot & vbCrLf & _
                        vbTab & "Transport quarterly total: " & Me.transQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Transport six monthly total: " & Me.transSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Transport annual total: " & Me.transAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Transport yearly total: " & Me.transYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Health Totals" & vbCrLf & _
                        vbTab & "Health weekly total: " & Me.healthWeeklyGrandTot & vbCrLf & _
                        vbTab & "Health fortnightly total: " & Me.healthFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Health monthly total: " & Me.healthMonthlyGrandTot & vbCrLf & _
                        vbTab & "Health quarterly total: " & Me.healthQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Health six monthly total: " & Me.healthSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Health annual total: " & Me.healthAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Health yearly total: " & Me.healthYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Food Totals" & vbCrLf & _
                        vbTab & "Food weekly total: " & Me.foodWeeklyGrandTot & vbCrLf & _
                        vbTab & "Food fortnightly total: " & Me.foodFortnightlyGrandTot & vbCrLf & _
                        vbTab & "Food monthly total: " & Me.foodMonthlyGrandTot & vbCrLf & _
                        vbTab & "Food quarterly total: " & Me.foodQuarterlyGrandTot & vbCrLf & _
                        vbTab & "Food six monthly total: " & Me.foodSixMonthlyGrandTot & vbCrLf & _
                        vbTab & "Food annual total: " & Me.foodAnnuallyGrandTot & vbCrLf & _
                        vbTab & "Food yearly total: " & Me.foodYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Grand Totals" & vbCrLf & _
                        vbTab & "Grand weekly total: " & Me.grandWeeklyTot & vbCrLf & _
                        vbTab & "Grand fortnightly total: " & Me.grandFortnightlyTot & vbCrLf & _
                        vbTab & "Grand monthly total: " & Me.grandMonthlyTot & vbCrLf & _
                        vbTab & "Grand quarterly total: " & Me.grandQuarterlyTot & vbCrLf & _
                        vbTab & "Grand six monthly total: " & Me.grandSixMonthlyTot & vbCrLf & _
                        vbTab & "Grand annual total: " & Me.grandAnnuallyTot & vbCrLf & _
                        vbTab & "Grand yearly total: " & Me.grandYearlyTot & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Children" & vbCrLf & _
                        vbTab & "Clothing Value: " & Me.ChildrenClothingValue & vbCrLf & _
                        vbTab & "Clothing Period: " & Me.ChildrenClothingPP & vbCrLf & _
                        vbTab & "Clothing Subtotal: " & Me.ChildrenClothingSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Child Care Value: " & Me.ChildrenChildCareValue & vbCrLf & _
                        vbTab & "Child Care Period: " & Me.ChildrenChildCarePP & vbCrLf & _
                        vbTab & "Child Care Subtotal: " & Me.ChildrenChildCareSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Education Fee value: " & Me.ChildrenEduFeeValue & vbCrLf & _
                        vbTab & "Education Fee Period: " & Me.ChildrenEduFeePP & vbCrLf & _
                        vbTab & "Education Fee Subtotal: " & Me.ChildrenEduFeeSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Sport Value: " & Me.ChildrenSportValue & vbCrLf & _
                        vbTab & "Sport Period: " & Me.ChildrenSportPP & vbCrLf & _
                        vbTab & "Sport Subtotal: " & Me.ChildrenSportSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Allowances Value: " & Me.ChildrenAllowancesValue & vbCrLf & _
                        vbTab & "Allowances Period: " & Me.ChildrenAllowancesPP & vbCrLf & _
                        vbTab & "Allowances Subtotal: " & Me.ChildrenAllowancesSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Custom One Name: " & Me.ChildrenCustomOneName & vbCrLf & _
                        vbTab & Me.ChildrenCustomOneName & " Value: " & Me.ChildrenCustomOneValue & vbCrLf & _
                        vbTab & Me.ChildrenCustomOneName & " Period: " & Me.ChildrenCustomOnePP & vbCrLf & _
                        vbTab & Me.ChildrenCustomOneName & " Subtotal: " & Me.ChildrenCustomOneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Children Custom Two Name: " & Me.ChildrenCustomeTwoName & vbCrLf & _
                        vbTab & Me.ChildrenCustomeTwoName & " Value: " & Me.ChildrenCustomeTwoValue & vbCrLf & _
                        vbTab & Me.ChildrenCustomeTwoName & " Period: " & Me.ChildrenCustomeTwoPP & vbCrLf & _
                        vbTab & Me.ChildrenCustomeTwoName & " Subtotal: " & Me.ChildrenCustomeTwoSub & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Entertainment" & vbCrLf & _
                        vbTab & "Restaurants Bars Value: " & Me.txtRestaurantsBarsValue & vbCrLf & _
                        vbTab & "Restaurants Bars Period: " & Me.cboRestaurantsBarsPP & vbCrLf & _
                        vbTab & "Restaurants Bars Subtotal: " & Me.lblRestaurantsBarsSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Concerts Theaters Value: " & Me.txtConcertsTheatersValue & vbCrLf & _
                        vbTab & "Concerts Theaters Period: " & Me.cboConcertsTheatersPP & vbCrLf & _
                        vbTab & "Concerts Theaters Subtotal: " & Me.lblConcertsTheatersSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Movies Videos Value: " & Me.txtMoviesVideosValue & vbCrLf & _
                        vbTab & "Movies Videos Period: " & Me.cboMoviesVideosPP & vbCrLf & _
                        vbTab & "Movies Videos Subtotal: " & Me.lblMoviesVideosSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "CDs DVDs Values: " & Me.txtCDsDVDsValues & vbCrLf & _
                        vbTab & "CDs DVDs Period: " & Me.cboCDsDVDsPP & vbCrLf & _
                        vbTab & "CDs DVDs Subtotal: " & Me.lblCDsDVDsSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Sports Fitness Values: " & Me.txtSportsFitnessValues & vbCrLf & _
                        vbTab & "Sports Fitness Period: " & Me.cboSportsFitnessPP & vbCrLf & _
                        vbTab & "Sports Fitness Subtotal: " & Me.lblSportsFitnessSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Clubs Hobbies Values: " & Me.txtClubsHobbiesValues & vbCrLf & _
                        vbTab & "Clubs Hobbies Period: " & Me.cboClubsHobbiesPP & vbCrLf & _
                        vbTab & "Clubs Hobbies Subtotal: " & Me.lblClubsHobbiesSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Entertainment Cus One Name: " & Me.txtEnterCusOneName & vbCrLf & _
                        vbTab & Me.txtEnterCusOneName & " Value: " & Me.txtEnterCusOneValue & vbCrLf & _
                        vbTab & Me.txtEnterCusOneName & " Period: " & Me.cboEnterCusOnePP & vbCrLf & _
                        vbTab & Me.txtEnterCusOneName & " Subtotal: " & Me.lblEnterCusOneSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Entertainment Cus Two Name: " & Me.txtEnterCusTwoName & vbCrLf & _
                        vbTab & Me.txtEnterCusTwoName & " Value: " & Me.txtEnterCusTwoValue & vbCrLf & _
                        vbTab & Me.txtEnterCusTwoName & " Period: " & Me.cboEnterCusTwoPP & vbCrLf & _
                        vbTab & Me.txtEnterCusTwoName & " Subtotal: " & Me.lblEnterCusTwoSubTotal & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Financial" & vbCrLf & _
                        vbTab & "Personal Loans Value: " & Me.txtPersonalLoansValue & vbCrLf & _
                        vbTab & "Personal Loans Period: " & Me.cboPersonalLoansPP & vbCrLf & _
                        vbTab & "Personal Loans Subtotal: " & Me.lblPersonalLoansSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Credit Cards Value: " & Me.txtCreditCardsValue & vbCrLf & _
                        vbTab & "CreditCards Period: " & Me.cboCreditCardsPP & vbCrLf & _
                        vbTab & "CreditCards Subtotal: " & Me.lblCreditCardsSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Bank Fees And Charges Value: " & Me.txtBankFeesAndChargesValue & vbCrLf & _
                        vbTab & "Bank Fees And Charges Period: " & Me.cboBankFeesAndChargesPP & vbCrLf & _
                        vbTab & "Bank Fees And Charges Subtotal: " & Me.lblBankFeesAndChargesSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Self Tax Value: " & Me.txtSelfTaxValue & vbCrLf & _
                        vbTab & "Self Tax Period: " & Me.cboSelfTaxPP & vbCrLf & _
                        vbTab & "Self Tax Subtotal: " & Me.lblSelfTaxSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Self Insurance Value: " & Me.txtSelfInsuranceValue & vbCrLf & _
                        vbTab & "Self Insurance Period: " & Me.cboSelfInsurancePP & vbCrLf & _
                        vbTab & "Self Insurance Subtotal: " & Me.lblSelfInsuranceSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Partner Tax Value: " & Me.txtPartnerTaxValue & vbCrLf & _
                        vbTab & "Partner Tax Period: " & Me.cboPartnerTaxPP & vbCrLf & _
                        vbTab & "Partner Tax Subtotal: " & Me.lblPartnerTaxSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Partner Insurance Value: " & Me.txtPartnerInsuranceValue & vbCrLf & _
                        vbTab & "Partner Insurance Period: " & Me.cboPartnerInsurancePP & vbCrLf & _
                        vbTab & "Partner Insurance Subtotal: " & Me.lblPartnerInsuranceSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Financial Cust One Name: " & Me.txtFinanCustOneName & vbCrLf & _
                        vbTab & Me.txtFinanCustOneName & " Value: " & Me.txtFinanCustOneValue & vbCrLf & _
                        vbTab & Me.txtFinanCustOneName & " Period: " & Me.cboFinanCustOnePP & vbCrLf & _
                        vbTab & Me.txtFinanCustOneName & " Subtotal: " & Me.lblFinanCustOneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Financial Cust Two Name: " & Me.txtFinanCustTwoName & vbCrLf & _
                        vbTab & Me.txtFinanCustTwoName & " Value: " & Me.txtFinanCustTwoValue & vbCrLf & _
                        vbTab & Me.txtFinanCustTwoName & " Period: " & Me.cboFinanCustTwoPP & vbCrLf & _
                        vbTab & Me.txtFinanCustTwoName & " Subtotal: " & Me.lblFinanCustTwoSub & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Food" & vbCrLf & _
                        vbTab & "Supermarket Value: " & Me.txtSupermarketValue & vbCrLf & _
                        vbTab & "Supermarket Period: " & Me.cmbSupermarketPP & vbCrLf & _
                        vbTab & "Supermarket Subtotal: " & Me.lblSupermarketSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Fruit and Vegetables Value: " & Me.txtFruitVegetablesValue & vbCrLf & _
                        vbTab & "Fruit and Vegetables Period: " & Me.cmbFruitVegetablesPP & vbCrLf & _
                        vbTab & "Fruit and Vegetables Subtotal: " & Me.lblFruitVegetablesSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Butcher Value: " & Me.txtButcherValue & vbCrLf & _
                        vbTab & "Butcher Period: " & Me.cmbButcherPP & vbCrLf & _
                        vbTab & "Butcher Subtotal: " & Me.lblButcherSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Alcohol Value: " & Me.txtAlcoholValue & vbCrLf & _
                        vbTab & "Alcohol Period: " & Me.cmbAlcoholPP & vbCrLf & _
                        vbTab & "Alcohol Subtotal: " & Me.lblAlcoholSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Food Cust One Name: " & Me.txtFoodCustNameOne & vbCrLf & _
                        vbTab & Me.txtFoodCustNameOne & " Value: " & Me.txtFoodCustOneValue & vbCrLf & _
                        vbTab & Me.txtFoodCustNameOne & " Period: " & Me.cmbFoodCustOnePP & vbCrLf & _
                        vbTab & Me.txtFoodCustNameOne & " Subtotal: " & Me.lblFoodCustOneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Food Cust Two Name: " & Me.txtFoodCustNameTwo & vbCrLf & _
                        vbTab & Me.txtFoodCustNameTwo & " Value: " & Me.txtFoodCustTwoValue & vbCrLf & _
                        vbTab & Me.txtFoodCustNameTwo & " Period: " & Me.cmbFoodCustTwoPP & vbCrLf & _
                        vbTab & Me.txtFoodCustNameTwo & " Subtotal: " & Me.lblFoodCustTwoSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Food Cust Three Name: " & Me.txtFoodCustNameThree & vbCrLf & _
                        vbTab & Me.txtFoodCustNameThree & " Value: " & Me.txtFoodCustThreeValue & vbCrLf & _
                        vbTab & Me.txtFoodCustNameThree & " Period: " & Me.cmbFoodCustThreePP & vbCrLf & _
                        vbTab & Me.txtFoodCustNameThree & " Subtotal: " & Me.lblFoodCustThreeSub & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Home" & vbCrLf & _
                        vbTab & "Mortgage or Rent Value: " & Me.txtHomeMortgageOrRentValue & vbCrLf & _
                        vbTab & "Mortgage or Rent Period: " & Me.cmbHomeMortgageOrRentPP & vbCrLf & _
                        vbTab & "Mortgage or Rent Subtotal: " & Me.lblHomeMortgageOrRentSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Council Rates Value: " & Me.txtCouncilRatesValue & vbCrLf & _
                        vbTab & "Council Rates Period: " & Me.cmbCouncilRatesPP & vbCrLf & _
                        vbTab & "Council Rates Subtotal: " & Me.lblCouncilRatesSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Water Value: " & Me.txtWaterValue & vbCrLf & _
                        vbTab & "Water Period: " & Me.cmbWaterPP & vbCrLf & _
                        vbTab & "Water Subtotal: " & Me.lblWaterSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Sewage Value: " & Me.txtSewageValue & vbCrLf & _
                        vbTab & "Sewage Period: " & Me.cmbSewagePP & vbCrLf & _
                        vbTab & "Sewage Subtotal: " & Me.lblSewageSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Refuse Value: " & Me.txtRefuseValue & vbCrLf & _
                        vbTab & "Refuse Period: " & Me.cmbRefusePP & vbCrLf & _
                        vbTab & "Refuse Subtotal: " & Me.lblRefuseSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Electricity Value: " & Me.txtElectricityValue & vbCrLf & _
                        vbTab & "Electricity Period: " & Me.cmbElectricityPP & vbCrLf & _
                        vbTab & "Electricity Subtotal: " & Me.lblElectricitySub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Gas Value: " & Me.txtGasValue & vbCrLf & _
                        vbTab & "Gas Period: " & Me.cmbGasPP & vbCrLf & _
                        vbTab & "Gas Subtotal: " & Me.lblGasSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Home Phone Value: " & Me.txtHomePhoneValue & vbCrLf & _
                        vbTab & "Home Phone Period: " & Me.cmbHomePhonePP & vbCrLf & _
                        vbTab & "Home Phone Subtotal: " & Me.lblHomePhoneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Mobile Phone Value: " & Me.txtMobilePhoneValue & vbCrLf & _
                        vbTab & "Mobile Phone Period: " & Me.cmbMobilePhonePP & vbCrLf & _
                        vbTab & "Mobile Phone Subtotal: " & Me.lblMobilePhoneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Mobile Phone Partner Value: " & Me.txtMobilePhonePartnerValue & vbCrLf & _
                        vbTab & "Mobile Phone Partner Period: " & Me.cmbMobilePhonePartnerPP & vbCrLf & _
                        vbTab & "Mobile Phone Partner Subtotal: " & Me.lblMobilePhonePartnerSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Body Corp Value: " & Me.txtBodyCorpValue & vbCrLf & _
                        vbTab & "Body Corp Period: " & Me.cmbBodyCorpPP & vbCrLf & _
                        vbTab & "Body Corp Subtotal: " & Me.lblBodyCorpSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Renovations Value: " & Me.txtRenovationsValue & vbCrLf & _
                        vbTab & "Renovations Period: " & Me.cmbRenovationsPP & vbCrLf & _
                        vbTab & "Renovations Subtotal: " & Me.lblRenovationsSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Furniture or Appliances Value: " & Me.txtFurnitureOrAppliancesValue & vbCrLf & _
                        vbTab & "Furniture or Appliances Period: " & Me.cmbFurnitureOrAppliancesPP & vbCrLf & _
                        vbTab & "Furniture or Appliances Subtotal: " & Me.lblFurnitureOrAppliancesSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Insurance Value: " & Me.txtInsuranceValue & vbCrLf & _
                        vbTab & "Insurance Period: " & Me.cmbInsurancePP & vbCrLf & _
                        vbTab & "Insurance Subtotal: " & Me.lblInsuranceSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Garden Value: " & Me.txtGardenValue & vbCrLf & _
                        vbTab & "Garden Period: " & Me.cmbGardenPP & vbCrLf & _
                        vbTab & "Garden Subtotal: " & Me.lblGardenSub & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Health" & vbCrLf & _
                        vbTab & "Doctor Value: " & Me.txtDocValue & vbCrLf & _
                        vbTab & "Doctor Period: " & Me.cmbDocPP & vbCrLf & _
                        vbTab & "Doctor Subtotal: " & Me.lblDocSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Dentist Value: " & Me.txtDentistValue & vbCrLf & _
                        vbTab & "Dentist Period: " & Me.cmbDentistPP & vbCrLf & _
                        vbTab & "Dentist Subtotal: " & Me.lblDentistSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Optometrist Value: " & Me.txtOptometristValue & vbCrLf & _
                        vbTab & "Optometrist Period: " & Me.cmbOptometristPP & vbCrLf & _
                        vbTab & "Optometrist Subtotal: " & Me.lblOptometristSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Specialist Value: " & Me.txtSpecialistValue & vbCrLf & _
                        vbTab & "Specialist Period: " & Me.cmbSpecialistPP & vbCrLf & _
                        vbTab & "Specialist Subtotal: " & Me.lblSpecialistSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Pharmacy Value: " & Me.txtPharmacyValue & vbCrLf & _
                        vbTab & "Pharmacy Period: " & Me.cmbPharmacyPP & vbCrLf & _
                        vbTab & "Pharmacy Subtotal: " & Me.lblPharmacySub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Health Cust One Name: " & Me.txtHealthCustCatOneName & vbCrLf & _
                        vbTab & Me.txtHealthCustCatOneName & " Value: " & Me.txtHealthCustCatOneValue & vbCrLf & _
                        vbTab & Me.txtHealthCustCatOneName & " Period: " & Me.cmbHealthCustCatOnePP & vbCrLf & _
                        vbTab & Me.txtHealthCustCatOneName & " Subtotal: " & Me.lblHealthCustCatOneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Health Cust Two Name: " & Me.txtHealthCustCatTwoName & vbCrLf & _
                        vbTab & Me.txtHealthCustCatTwoName & " Value: " & Me.txtHealthCustCatTwoValue & vbCrLf & _
                        vbTab & Me.txtHealthCustCatTwoName & " Period: " & Me.cmbHealthCustCatTwoPP & vbCrLf & _
                        vbTab & Me.txtHealthCustCatTwoName & " Subtotal: " & Me.lblHealthCustCatTwoSub & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Other" & vbCrLf & _
                        vbTab & "Pet Care Value: " & Me.txtPetCareValue & vbCrLf & _
                        vbTab & "Pet Care Period: " & Me.cmbPetCarePP & vbCrLf & _
                        vbTab & "Pet Care Subtotal: " & Me.lblPetCareSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Subscriptions Value: " & Me.txtSubscriptionsValue & vbCrLf & _
                        vbTab & "Subscriptions Period: " & Me.cmbSubscriptionsPP & vbCrLf & _
                        vbTab & "Subscriptions Subtotal: " & Me.lblSubscriptionsSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Books Value: " & Me.txtBooksValue & vbCrLf & _
                        vbTab & "Books Period: " & Me.cmbBooksPP & vbCrLf & _
                        vbTab & "Books Subtotal: " & Me.lblBooksSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Gifts Value: " & Me.txtGiftsValue & vbCrLf & _
                        vbTab & "Gifts Period: " & Me.cmbGiftsPP & vbCrLf & _
                        vbTab & "Gifts Subtotal: " & Me.lblGiftsSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Donations Value: " & Me.txtDonationsValue & vbCrLf & _
                        vbTab & "Donations Period: " & Me.cmbDonationsPP & vbCrLf & _
                        vbTab & "Donations Subtotal: " & Me.lblDonationsSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Other Cust One Name: " & Me.txtOtherCustNameOne & vbCrLf & _
                        vbTab & Me.txtOtherCustNameOne & " Value: " & Me.txtOtherCustOneValue & vbCrLf & _
                        vbTab & Me.txtOtherCustNameOne & " Period: " & Me.cmbOtherCustOnePP & vbCrLf & _
                        vbTab & Me.txtOtherCustNameOne & " Subtotal: " & Me.lblOtherCustOneSub & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Other Cust Two Name: " & Me.txtOtherCustNameTwo & vbCrLf & _
                        vbTab & Me.txtOtherCustNameTwo & " Value: " & Me.txtOtherCustTwoValue & vbCrLf & _
                        vbTab & Me.txtOtherCustNameTwo & " Period: " & Me.cmbOtherCustTwoPP & vbCrLf & _
                        vbTab & Me.txtOtherCustNameTwo & " Subtotal: " & Me.lblOtherCustTwoSub & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Personal" & vbCrLf & _
                        vbTab & "Self Clothing Shoes Value: " & Me.txtSelfClothingShoes & vbCrLf & _
                        vbTab & "Self Clothing Shoes Period: " & Me.cboSelfClothingShoes & vbCrLf & _
                        vbTab & "Self Clothing Shoes Subtotal: " & Me.lblSelfClothingShoes & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Self Hair Care Value: " & Me.txtSelfHairCare & vbCrLf & _
                        vbTab & "Self Hair Care Period: " & Me.cboSelfHairCare & vbCrLf & _
                        vbTab & "Self Hair Care Subtotal: " & Me.lblSelfHairCar & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Self Toiletries Value: " & Me.txtSelfToiletries & vbCrLf & _
                        vbTab & "Self Toiletries Period: " & Me.cboSelfToiletries & vbCrLf & _
                        vbTab & "Self Toiletries Subtotal: " & Me.lblSelfToiletrie & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Partner Clothing Shoes Value: " & Me.txtPartnerClothingShoes & vbCrLf & _
                        vbTab & "Partner Clothing Shoes Period: " & Me.cboPartnerClothingShoes & vbCrLf & _
                        vbTab & "Partner Clothing Shoes Subtotal: " & Me.lblPartnerClothingShoe & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Partner Hair Care Value: " & Me.txtPartnerHairCare & vbCrLf & _
                        vbTab & "Partner Hair Care Period: " & Me.cboPartnerHairCare & vbCrLf & _
                        vbTab & "Partner Hair Care Subtotal: " & Me.lblPartnerHairCar & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Partner Toiletries Cosmetics Value: " & Me.txtPartnerToiletriesCosmetics & vbCrLf & _
                        vbTab & "Partner Toiletries Cosmetics Period: " & Me.cboPartnerToiletriesCosmetics & vbCrLf & _
                        vbTab & "Partner Toiletries Cosmetics Subtotal: " & Me.lblPartnerToiletriesCosmetic & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Personal Cus Name One: " & Me.txtCustomNameOnePers & vbCrLf & _
                        vbTab & Me.txtCustomNameOnePers & " Value: " & Me.txtCustomOneValuePers & vbCrLf & _
                        vbTab & Me.txtCustomNameOnePers & " Period: " & Me.cboCustomePPOnePers & vbCrLf & _
                        vbTab & Me.txtCustomNameOnePers & " Subtotal: " & Me.lblCustomSubOnePers & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Personal Cus Name Two: " & Me.txtCustomNameTwoPers & vbCrLf & _
                        vbTab & Me.txtCustomNameTwoPers & " Value: " & Me.txtCustomTwoValuePers & vbCrLf & _
                        vbTab & Me.txtCustomNameTwoPers & " Period: " & Me.cboCustomePPTwoPers & vbCrLf & _
                        vbTab & Me.txtCustomNameTwoPers & " Subtotal: " & Me.lblCustomSubTwoPers & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "==============================" & vbCrLf & _
                        "Transport" & vbCrLf & _
                        vbTab & "Registration Value: " & Me.txtRegistrationValue & vbCrLf & _
                        vbTab & "Registration Period: " & Me.cboRegistrationPP & vbCrLf & _
                        vbTab & "Registration Subtotal: " & Me.lblRegistrationSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Insurances Value: " & Me.txtInsurancesValue & vbCrLf & _
                        vbTab & "Insurances Period: " & Me.cboInsurancesPP & vbCrLf & _
                        vbTab & "Insurances Subtotal: " & Me.lblInsurancesSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Associations Value: " & Me.txtAssociationsValue & vbCrLf & _
                        vbTab & "Associations Period: " & Me.cboAssociationsPP & vbCrLf & _
                        vbTab & "Associations Subtotal: " & Me.lblAssociationsSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Maintenance Value: " & Me.txtMaintenanceValue & vbCrLf & _
                        vbTab & "Maintenance Period: " & Me.cboMaintenancePP & vbCrLf & _
                        vbTab & "Maintenance Subtotal: " & Me.lblMaintenanceSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Petrol and Oil Value: " & Me.txtPetrolOilValue & vbCrLf & _
                        vbTab & "Petrol and Oil Period: " & Me.cboPetrolOilPP & vbCrLf & _
                        vbTab & "Petrol and Oil Subtotal: " & Me.lblPetrolOilSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Repayments Value: " & Me.txtRepaymentsValue & vbCrLf & _
                        vbTab & "Repayments Period: " & Me.cboRepaymentsPP & vbCrLf & _
                        vbTab & "Repayments Subtotal: " & Me.lblRepaymentsSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Public Transport Value: " & Me.txtPublicTransportValue & vbCrLf & _
                        vbTab & "Public Transport  Period: " & Me.cboPublicTransportPP & vbCrLf & _
                        vbTab & "Public Transport  Subtotal: " & Me.lblPublicTransportSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Transport Cus Name One: " & Me.txtTransportCatOneName & vbCrLf & _
                        vbTab & Me.txtTransportCatOneName & " Value: " & Me.txtTransportCatOneValue & vbCrLf & _
                        vbTab & Me.txtTransportCatOneName & " Period: " & Me.cboTransportCatOnePP & vbCrLf & _
                        vbTab & Me.txtTransportCatOneName & " Subtotal: " & Me.lblTransportCatOneSubTotal & vbCrLf & _
                        vbTab & vbCrLf & _
                        vbTab & "Transport Cus Name Two: " & Me.txtTransportCatTwoName & vbCrLf & _
                        vbTab & Me.txtTransportCatTwoName & " Value: " & Me.txtTransportCatTwoValue & vbCrLf & _
                        vbTab & Me.txtTransportCatTwoName & " Period: " & Me.cboTransportCatTwoPP & vbCrLf & _
                        vbTab & Me.txtTransportCatTwoName & " Subtotal: " & Me.lblTransportCatTwoSubTotal & vbCrLf & _
                        "===== Document end ====="

  End Sub

  ''' <summary>
  ''' Draws one page per call. It takes the part of txtPrintData.Text not yet printed, measures how
  ''' many characters fit the page's printable rectangle as whole lines, draws that same part into
  ''' the same rectangle, and moves the shared offset forward by the measured count. For example,
  ''' with 5000 characters of text and 2100 fitting on a page, the first call draws characters 1 to
  ''' 2100 and asks for another page, and the second call starts at position 2101.
  ''' </summary>
  Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage

    ' A Static local keeps its value between PrintPage calls. In an instance method it belongs to
    ' this form instance, so it carries the offset from one page to the next within a job. It
    ' counts the characters of txtPrintData.Text already drawn, counting from zero. It goes back
    ' to 0 on the branch that ends the document and on the first page of each run. Print Preview
    ' and Print Dialog share pdoc and this counter, so every run starts at 0, even after a run
    ' that was cancelled or stopped partway.
    Static intCurrentChar As Integer
    ' Only the first PrintPage call after BeginPrint sees the flag set. Clearing it stops later
    ' pages of the same run from going back to the start.
    If blnNewJob Then
      intCurrentChar = 0
      blnNewJob = False
    End If


    Dim strText As String
    ' Measuring and drawing both use this one font, so the measured character count matches what
    ' is drawn. A larger size fits fewer characters on each page and produces more pages.
    Dim printFont As New Font("Microsoft Sans Serif", 11)
    Dim intPrintAreaHeight, intPrintAreaWidth, intMarginLeft, intMarginTop As Integer
    Dim intLinesFilled, intCharsFitted As Integer
    Dim rectPrintingArea As RectangleF
    Dim strFmt As StringFormat
    Dim intMaxLines As Integer
    Dim intTemp As Integer
    Dim sizeOfRegistredArea As SizeF

    ' The printable area is the paper size minus the margins, and it is read again on every page,
    ' so a page setup change applies to the next run. PaperSize and Margins are both in hundredths
    ' of an inch. For a paper size of 850 by 1100 with margins of 100 all round, the area is 650
    ' wide and 900 high.
    With pdoc.DefaultPageSettings

      intPrintAreaHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
      intPrintAreaWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
      intMarginLeft = .Margins.Left
      intMarginTop = .Margins.Top

    End With

    ' For landscape, the two extents are swapped, so the example above becomes 900 wide and 650
    ' high.
    If pdoc.DefaultPageSettings.Landscape Then

      intTemp = intPrintAreaHeight

      intPrintAreaHeight = intPrintAreaWidth
      intPrintAreaWidth = intTemp

    End If
    intMaxLines = CInt(intPrintAreaHeight / printFont.Height)

    ' The drawing rectangle starts at the left and top margins and has the computed width and
    ' height.
    rectPrintingArea = New RectangleF(intMarginLeft, intMarginTop, intPrintAreaWidth, intPrintAreaHeight)
    ' LineLimit makes MeasureString and DrawString keep only lines that fit completely inside the
    ' area. A line cut by the bottom edge is therefore left whole for the next page instead of
    ' being half drawn.
    strFmt = New StringFormat(StringFormatFlags.LineLimit)
    ' The measuring size equals the drawing rectangle's size, so both calls wrap at the same width
    ' and stop at the same height. If the two differed, text would be skipped or repeated between
    ' pages.
    sizeOfRegistredArea = New SizeF(intPrintAreaWidth, intPrintAreaHeight)
    ' Mid counts from 1 while the offset counts from zero, hence the + 1. intCharsFitted receives
    ' the number of characters of the remaining text that fit on this page.
    e.Graphics.MeasureString(Mid(txtPrintData.Text, intCurrentChar + 1), printFont, sizeOfRegistredArea, strFmt, intCharsFitted, intLinesFilled)

    ' Print as much as we are able
    e.Graphics.DrawString(Mid(txtPrintData.Text, intCurrentChar + 1), printFont, Brushes.Black, rectPrintingArea, strFmt)

    ' Ready for the next page
    intCurrentChar = intCurrentChar + intCharsFitted


    ' Is there more text?

    If intCurrentChar < txtPrintData.Text.Length Then

      ' Asks for another PrintPage call in the same run, which will start where this page stopped.
      e.HasMorePages = True

      ' No, so reset

    Else

      ' Ends the run after this page.
      e.HasMorePages = False
      intCurrentChar = 0

    End If

    ' Both objects are created fresh for each page, so they are disposed before the handler
    ' returns.
    printFont.Dispose()
    strFmt.Dispose()


  End Sub

  ''' <summary>
  ''' Closes only this form. The preview, print and page setup dialogs are each opened and closed
  ''' within their own click handlers, so none of them is still open at this point.
  ''' </summary>
  Private Sub btnCancelPrinting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelPrinting.Click


    '#########################################################################################################
    'This section closes the printing form
    '#########################################################################################################

    Me.Close()

  End Sub

End Class
