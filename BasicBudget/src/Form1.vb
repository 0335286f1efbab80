Option Strict Off
Option Explicit On 

Imports System.Drawing.Printing
Imports System.IO.StreamWriter
Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Friend means any code in this assembly can reach these controls. WithEvents means that
    ''' assigning another instance to one of these fields moves every Handles-clause handler from
    ''' the old control to the new one. Renaming a field therefore also means renaming it in every
    ''' Handles clause that names it.
    ''' </summary>
    Friend WithEvents btnResetEntForm As System.Windows.Forms.Button
    ''' <summary>
    ''' A Label's Text is a String, so any number shown in it has first been turned into text. With
    ''' Option Strict Off, a plain assignment of a Double uses the current culture: 1234.5 shows as
    ''' "1234.5" where the decimal separator is a point and "1234,5" where it is a comma. Reading
    ''' such a label back into arithmetic goes through the same culture-dependent conversion, so
    ''' text written under one culture may fail to convert under another.
    ''' </summary>
    Friend WithEvents lblPeriodTotalWeekly As System.Windows.Forms.Label
    ''' <summary>
    ''' Several things raise Button Click: a mouse click, Space or Enter while the button has focus,
    ''' a call to PerformClick, and Enter or Esc when the form's AcceptButton or CancelButton refers
    ''' to the button. A handler bound to Click therefore runs on every one of these paths, not just
    ''' on mouse use.
    ''' </summary>
    Friend WithEvents btnResetTransportForm As System.Windows.Forms.Button
    Friend WithEvents btnResetPersonalForm As System.Windows.Forms.Button
    Friend WithEvents btnResetFinForm As System.Windows.Forms.Button
    Friend WithEvents btnResetHealthForm As System.Windows.Forms.Button
    Friend WithEvents btnResetFoodForm As System.Windows.Forms.Button
    Friend WithEvents btnResetChild As System.Windows.Forms.Button
    ''' <summary>
    ''' A GroupBox is a container. Controls placed in it belong to its Controls collection rather
    ''' than the form's, and their Location is measured from the group box's corner. Setting the
    ''' group box's Enabled or Visible to False also affects every child. A loop over Me.Controls
    ''' alone does not reach those children and has to recurse into each container.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each of these fields holds Nothing until a control is assigned to it. Reading a member of
    ''' one before that assignment, for example from a field initializer, throws
    ''' NullReferenceException rather than returning a default.
    ''' </summary>
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents lblLastCombinedFullTimeSub As System.Windows.Forms.Label
    Friend WithEvents lblLastCombinedPartTimeSub As System.Windows.Forms.Label
    Friend WithEvents lblLastCombinedOverTimeSub As System.Windows.Forms.Label
    Friend WithEvents lblLastAnnualIncomeTotal As System.Windows.Forms.Label
    Friend WithEvents lblPeriodTotalFortnightly As System.Windows.Forms.Label
    Friend WithEvents lblHeaderLastCapturedTotals As System.Windows.Forms.Label
    Friend WithEvents lblGrandYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblAnnualIncomeTotal As System.Windows.Forms.Label
    Friend WithEvents lblAnnualIncome As System.Windows.Forms.Label
    Friend WithEvents btnResetHomeForm As System.Windows.Forms.Button
    Friend WithEvents btnCombine As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCombinedFullTimeSub As System.Windows.Forms.Label
    Friend WithEvents lblCombinedPartTimeSub As System.Windows.Forms.Label
    Friend WithEvents lblCombinedOverTimeSub As System.Windows.Forms.Label
    ''' <summary>
    ''' If money values are held in Double rather than Decimal, binary rounding shows up in sums:
    ''' 0.1 + 0.2 gives 0.30000000000000004. A format such as "F2" or "C" hides this on screen, but
    ''' comparing two such totals with = can still report them as unequal.
    ''' </summary>
    Friend WithEvents lblCombinedTotals As System.Windows.Forms.Label
    Friend WithEvents lblTabIncomeHeader As System.Windows.Forms.Label
    Friend WithEvents lblPeriodTotalMonthly As System.Windows.Forms.Label
    Friend WithEvents lblFulltimePartSub As System.Windows.Forms.Label
    Friend WithEvents lblParttimePartSub As System.Windows.Forms.Label
    ''' <summary>
    ''' The System.Drawing.Printing import brings PrintDocument into scope. A PrintDocument raises
    ''' PrintPage once per page. The handler draws onto e.Graphics and sets e.HasMorePages to True
    ''' to ask for another page, and printing stops after the first page where it stays False. On
    ''' printer output, coordinates on that Graphics default to hundredths of an inch.
    ''' </summary>
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblOvertimePartSub As System.Windows.Forms.Label
    Friend WithEvents lblFulltimeSelfSub As System.Windows.Forms.Label
    Friend WithEvents lblParttimeSelfSub As System.Windows.Forms.Label
    Friend WithEvents btnResetOtherForm As System.Windows.Forms.Button
    Friend WithEvents lblOvertimeSelfSub As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox holds its content only as a String. With Option Strict Off, using its Text
    ''' directly in arithmetic converts it implicitly. That conversion throws InvalidCastException
    ''' when the text is not a number, and an empty box counts as not a number.
    ''' </summary>
    Friend WithEvents txtSelfInFullValue As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unless DropDownStyle is DropDownList, the user can type into this box. Its Text may then
    ''' hold a value that matches none of the list entries, or may be empty.
    ''' </summary>
    Friend WithEvents cmbFreqSelfPart As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' While no entry is chosen, SelectedIndex is -1 and SelectedItem is Nothing. Code that uses
    ''' SelectedIndex to index an array, or calls a member on SelectedItem, has to handle that state
    ''' first. Setting SelectedIndex to -1 from code clears the current choice.
    ''' </summary>
    Friend WithEvents cmbFreqSelfFull As System.Windows.Forms.ComboBox
    Friend WithEvents txtSelfInParttimeValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriodTotalQuarterly As System.Windows.Forms.Label
    Friend WithEvents cmbFreqSelfOver As System.Windows.Forms.ComboBox
    Friend WithEvents txtSelfInOvertimeValue As System.Windows.Forms.TextBox
    Friend WithEvents txtPartInFullValue As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculator As System.Windows.Forms.Button
    Friend WithEvents cmbFreqPartPart As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFreqPartFull As System.Windows.Forms.ComboBox
    Friend WithEvents txtPartInParttimeValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPersonal As System.Windows.Forms.Label
    Friend WithEvents cmbFreqPartOver As System.Windows.Forms.ComboBox
    Friend WithEvents txtPartInOvertimeValue As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The file imports the StreamWriter type itself, so the shared members of that class can be
    ''' used without qualification. A StreamWriter buffers its text, and nothing is certain to reach
    ''' the disk until Flush, Close or Dispose runs. Creating one from a path without the append
    ''' argument set to True empties any existing file first. A Using block closes the writer even
    ''' when a write throws.
    ''' </summary>
    Friend WithEvents btnSaveIncomeData As System.Windows.Forms.Button
    Friend WithEvents lblFinMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblPeriodTotalSixMonthly As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTime turned into text without a format string uses the current culture's patterns. The
    ''' order of day and month and the separators therefore change from one system to another. Text
    ''' written on one system may fail DateTime.Parse on another, or parse with day and month
    ''' swapped, unless a fixed format or the invariant culture is used on both sides.
    ''' </summary>
    Friend WithEvents lblIncomeCaptureDate As System.Windows.Forms.Label
    Friend WithEvents lbllblHeaderPartTimePart As System.Windows.Forms.Label
    Friend WithEvents lblHeaderOvertimePart As System.Windows.Forms.Label
    Friend WithEvents lblHeaderPartTimeSelf As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component can serve many controls, with the text for each set through
    ''' SetToolTip. Giving another control a tip therefore needs no new ToolTip field.
    ''' </summary>
    Friend WithEvents ttSaveData As System.Windows.Forms.ToolTip
    Friend WithEvents lblHeadrOvertimeSelf As System.Windows.Forms.Label
    Friend WithEvents lblHeaderFullTimepart As System.Windows.Forms.Label
    Friend WithEvents lblHeaderFullTimeSelf As System.Windows.Forms.Label
    Friend WithEvents lblHeaderpartner As System.Windows.Forms.Label
    Friend WithEvents lblOther As System.Windows.Forms.Label
    Friend WithEvents lblHeaderFrequencyPart As System.Windows.Forms.Label
    Friend WithEvents lblHeaderSelf As System.Windows.Forms.Label
    Friend WithEvents lblPeriodTotalAnnually As System.Windows.Forms.Label
    Friend WithEvents lblHeaderFrequency As System.Windows.Forms.Label
    Friend WithEvents txtOtherCustNameOne As System.Windows.Forms.TextBox
    Friend WithEvents lblOtherCaptureDate As System.Windows.Forms.Label
    Friend WithEvents btnSaveOtherData As System.Windows.Forms.Button
    Friend WithEvents txtOtherCustOneValue As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each ToolTip component has its own timing (InitialDelay, AutoPopDelay, ReshowDelay) and its
    ''' own Active flag, so tips held by this component and by the other ToolTip fields can behave
    ''' differently. Setting Active to False silences every tip of this one component at once and
    ''' keeps the texts for later.
    ''' </summary>
    Friend WithEvents ttReset As System.Windows.Forms.ToolTip
    Friend WithEvents lblFoodMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblTransport As System.Windows.Forms.Label
    Friend WithEvents lblHealthYearlyTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' Calling SetToolTip with an empty string removes a control's tip from this component.
    ''' GetToolTip returns an empty string, not Nothing, for a control that has no tip here.
    ''' </summary>
    Friend WithEvents ttCloseApp As System.Windows.Forms.ToolTip
    Friend WithEvents lblTransYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblHealth As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the previous image. An Image loaded
    ''' with Image.FromFile keeps its file locked until that Image is disposed. SizeMode decides
    ''' whether the picture is clipped, stretched or scaled to fit the box.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblOtherYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblHome As System.Windows.Forms.Label
    Friend WithEvents btnGoOnline As System.Windows.Forms.Button
    Friend WithEvents lblPersonalYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblFinancial As System.Windows.Forms.Label
    Friend WithEvents lblPeriodTotals As System.Windows.Forms.Label
    Friend WithEvents lblFood As System.Windows.Forms.Label
    Friend WithEvents lblChildrenYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblEntertainment As System.Windows.Forms.Label
    Friend WithEvents lblEnterYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lbChildren As System.Windows.Forms.Label
    Friend WithEvents lblFoodYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblMonthly As System.Windows.Forms.Label
    Friend WithEvents lblFinYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblFortnightly As System.Windows.Forms.Label
    Friend WithEvents lblHomeYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblWeekly As System.Windows.Forms.Label
    Friend WithEvents lblYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents lblAnnually As System.Windows.Forms.Label
    Friend WithEvents lblEnterAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents lblSixMonthly As System.Windows.Forms.Label
    Friend WithEvents lblRefuseSub As System.Windows.Forms.Label
    ''' <summary>
    ''' Items holds Objects, and each entry is drawn with its ToString unless DisplayMember is set,
    ''' so a custom object without an overridden ToString shows its type name. FindStringExact
    ''' returns -1 when no entry matches a given text, which is one way to map typed Text back to an
    ''' index.
    ''' </summary>
    Friend WithEvents cmbRefusePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblFoodAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents lblSewage As System.Windows.Forms.Label
    ''' <summary>
    ''' TextChanged fires on every keystroke and also whenever code assigns Text. A handler that
    ''' recalculates from this box therefore runs while the user is still typing, when the box may
    ''' hold partial input such as "-" or ".". It runs again each time code clears or refills the
    ''' box.
    ''' </summary>
    Friend WithEvents txtSewageValue As System.Windows.Forms.TextBox
    Friend WithEvents lblQuarterly As System.Windows.Forms.Label
    Friend WithEvents lblSewageSub As System.Windows.Forms.Label
    Friend WithEvents cmbSewagePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblWater As System.Windows.Forms.Label
    Friend WithEvents txtWaterValue As System.Windows.Forms.TextBox
    Friend WithEvents lblWaterSub As System.Windows.Forms.Label
    Friend WithEvents cmbWaterPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblCouncilRates As System.Windows.Forms.Label
    Friend WithEvents txtCouncilRatesValue As System.Windows.Forms.TextBox
    Friend WithEvents lblCouncilRatesSub As System.Windows.Forms.Label
    Friend WithEvents lblFinAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents cmbCouncilRatesPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblHomeMortgageOrRent As System.Windows.Forms.Label
    Friend WithEvents txtHomeMortgageOrRentValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPersonalWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents lblHomeMortgageOrRentSub As System.Windows.Forms.Label
    Friend WithEvents cmbHomeMortgageOrRentPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblHmValueHeader As System.Windows.Forms.Label
    Friend WithEvents lblHmPPHeader As System.Windows.Forms.Label
    Friend WithEvents lblHmSubTotalHeader As System.Windows.Forms.Label
    Friend WithEvents lblSeperator As System.Windows.Forms.Label
    Friend WithEvents lblFinancialCaptureDte As System.Windows.Forms.Label
    Friend WithEvents btnSaveFinancialData As System.Windows.Forms.Button
    Friend WithEvents lblHomeAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents txtFinanCustTwoName As System.Windows.Forms.TextBox
    Friend WithEvents txtFinanCustTwoValue As System.Windows.Forms.TextBox
    Friend WithEvents cboFinanCustTwoPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblFinanCustTwoSub As System.Windows.Forms.Label
    Friend WithEvents lblOtherWeeklySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' Text never returns Nothing: a box the user has cleared reads as a zero-length string. A
    ''' blank entry therefore needs a length test or String.IsNullOrEmpty rather than an IsNothing
    ''' test before the value is stored or shown elsewhere.
    ''' </summary>
    Friend WithEvents txtFinanCustOneName As System.Windows.Forms.TextBox
    Friend WithEvents txtFinanCustOneValue As System.Windows.Forms.TextBox
    Friend WithEvents cboFinanCustOnePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblFinanCustOneSub As System.Windows.Forms.Label
    Friend WithEvents lblPartnerInsuranceHead As System.Windows.Forms.Label
    Friend WithEvents txtPartnerInsuranceValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPartnerInsuranceSub As System.Windows.Forms.Label
    Friend WithEvents lblHealthAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents cboPartnerInsurancePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblPartnertaxHead As System.Windows.Forms.Label
    Friend WithEvents txtPartnerTaxValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPartnerTaxSub As System.Windows.Forms.Label
    Friend WithEvents cboPartnerTaxPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents txtSelfInsuranceValue As System.Windows.Forms.TextBox
    Friend WithEvents lblSelfInsuranceSub As System.Windows.Forms.Label
    Friend WithEvents cboSelfInsurancePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelfTaxHeader As System.Windows.Forms.Label
    Friend WithEvents txtSelfTaxValue As System.Windows.Forms.TextBox
    Friend WithEvents lblTransAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents lblHealthWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents lblOtherAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents lblHomeWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents lblPersonalAnnuallySumm As System.Windows.Forms.Label
    Friend WithEvents lblFinWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents lblChildrenSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblFoodWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents lblEnterSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents cboSelfToiletries As System.Windows.Forms.ComboBox
    Friend WithEvents txtSelfClothingShoes As System.Windows.Forms.TextBox
    Friend WithEvents txtSelfHairCare As System.Windows.Forms.TextBox
    Friend WithEvents lblPartnerHairCare As System.Windows.Forms.Label
    Friend WithEvents lblPartnerToiletriesCosmetics As System.Windows.Forms.Label
    Friend WithEvents lblPartnerClothingShoes As System.Windows.Forms.Label
    Friend WithEvents lblSelfToiletries As System.Windows.Forms.Label
    Friend WithEvents lblClothingShoesSelf As System.Windows.Forms.Label
    Friend WithEvents lblEntertWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblFoodSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblSelfHairCare As System.Windows.Forms.Label
    Friend WithEvents lblEnterCaptureDate As System.Windows.Forms.Label
    Friend WithEvents btnSaveEnterData As System.Windows.Forms.Button
    Friend WithEvents txtEnterCusTwoName As System.Windows.Forms.TextBox
    Friend WithEvents txtEnterCusTwoValue As System.Windows.Forms.TextBox
    Friend WithEvents cboEnterCusTwoPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblEnterCusTwoSubTotal As System.Windows.Forms.Label
    Friend WithEvents txtEnterCusOneName As System.Windows.Forms.TextBox
    Friend WithEvents txtEnterCusOneValue As System.Windows.Forms.TextBox
    Friend WithEvents cboEnterCusOnePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblEnterCusOneSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenWeeklySumm As System.Windows.Forms.Label
    Friend WithEvents lblFinSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblClubsHobbies As System.Windows.Forms.Label
    Friend WithEvents txtClubsHobbiesValues As System.Windows.Forms.TextBox
    Friend WithEvents lblClubsHobbiesSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboClubsHobbiesPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblSportsFitness As System.Windows.Forms.Label
    Friend WithEvents txtSportsFitnessValues As System.Windows.Forms.TextBox
    Friend WithEvents lblSportsFitnessSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboSportsFitnessPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblCDsDVDs As System.Windows.Forms.Label
    Friend WithEvents txtCDsDVDsValues As System.Windows.Forms.TextBox
    Friend WithEvents lblCDsDVDsSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboCDsDVDsPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblHomeSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblPersonalFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents lblMoviesVideos As System.Windows.Forms.Label
    Friend WithEvents txtMoviesVideosValue As System.Windows.Forms.TextBox
    Friend WithEvents lblMoviesVideosSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboMoviesVideosPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblConcertsTheaters As System.Windows.Forms.Label
    Friend WithEvents txtConcertsTheatersValue As System.Windows.Forms.TextBox
    Friend WithEvents lblConcertsTheatersSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboConcertsTheatersPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblRestaurantsBars As System.Windows.Forms.Label
    Friend WithEvents txtRestaurantsBarsValue As System.Windows.Forms.TextBox
    Friend WithEvents lblRestaurantsBarsSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblHealthSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents cboRestaurantsBarsPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblOtherFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnSaveTransportData As System.Windows.Forms.Button
    Friend WithEvents txtTransportCatTwoName As System.Windows.Forms.TextBox
    Friend WithEvents txtTransportCatTwoValue As System.Windows.Forms.TextBox
    Friend WithEvents cboTransportCatTwoPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransportCatTwoSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblTransportLastSavedDate As System.Windows.Forms.Label
    Friend WithEvents lblTransSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents txtTransportCatOneName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Pressing Tab moves focus by TabIndex within each container, then on to the next container. A
    ''' new input placed on a page needs a TabIndex that fits between its neighbours, or keyboard
    ''' entry will jump out of order across the page.
    ''' </summary>
    Friend WithEvents txtTransportCatOneValue As System.Windows.Forms.TextBox
    Friend WithEvents lblTransFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents cboTransportCatOnePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransportCatOneSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblPublicTransport As System.Windows.Forms.Label
    Friend WithEvents txtPublicTransportValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPublicTransportSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboPublicTransportPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblRepayments As System.Windows.Forms.Label
    Friend WithEvents txtRepaymentsValue As System.Windows.Forms.TextBox
    Friend WithEvents lblRepaymentsSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblOtherSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents cboRepaymentsPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblPetrolOil As System.Windows.Forms.Label
    Friend WithEvents txtPetrolOilValue As System.Windows.Forms.TextBox
    Friend WithEvents lblHealthFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents lblPetrolOilSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboPetrolOilPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaintenance As System.Windows.Forms.Label
    Friend WithEvents txtMaintenanceValue As System.Windows.Forms.TextBox
    Friend WithEvents lblMaintenanceSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboMaintenancePP As System.Windows.Forms.ComboBox
    Friend WithEvents lblRegistration As System.Windows.Forms.Label
    Friend WithEvents txtRegistrationValue As System.Windows.Forms.TextBox
    Friend WithEvents lblPersSixMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblRegistrationSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboRegistrationPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblInsurances As System.Windows.Forms.Label
    Friend WithEvents txtInsurancesValue As System.Windows.Forms.TextBox
    Friend WithEvents lblHomeFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents lblInsurancesSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboInsurancesPP As System.Windows.Forms.ComboBox
    Friend WithEvents lblAssociations As System.Windows.Forms.Label
    Friend WithEvents txtAssociationsValue As System.Windows.Forms.TextBox
    Friend WithEvents lblAssociationsSubTotal As System.Windows.Forms.Label
    Friend WithEvents cboAssociationsPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblChildrenQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnTaskBar As System.Windows.Forms.Button
    ''' <summary>
    ''' MenuItem and ContextMenu are the older Windows Forms menu classes. They do not mix with
    ''' ContextMenuStrip or ToolStripMenuItem, so an entry added to this menu has to be a MenuItem.
    ''' </summary>
    Friend WithEvents MenuExit As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MenuItem raises Click when chosen, and its position in the menu follows its Index in the
    ''' parent's MenuItems collection. A MenuItem belongs to one parent at a time, so adding it to a
    ''' second menu takes it out of the first.
    ''' </summary>
    Friend WithEvents MenuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents lblFinFortnightlySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenu opens only when it is assigned to the ContextMenu property of a control or a
    ''' NotifyIcon, or when its Show method is called.
    ''' </summary>
    Friend WithEvents IconMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents lblChildrenAnnualAllocation As System.Windows.Forms.Label
    Friend WithEvents lblChildrenCustomTwoSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenCustomOneSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenSpacer As System.Windows.Forms.Label
    Friend WithEvents lblChildrenAllowances As System.Windows.Forms.Label
    Friend WithEvents lblEnterQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents lblChildrenAllowancesSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenSport As System.Windows.Forms.Label
    Friend WithEvents lblChildrenSportsSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenEduFee As System.Windows.Forms.Label
    Friend WithEvents lblChildrenEduFeeSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblChildrenChildcareSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblFoodFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents lblChildrenChildcare As System.Windows.Forms.Label
    Friend WithEvents lblChildrenClothing As System.Windows.Forms.Label
    Friend WithEvents lblSubTotalsClothing As System.Windows.Forms.Label
    Friend WithEvents lblSubTotals As System.Windows.Forms.Label
    Friend WithEvents lblpaymentPeriods As System.Windows.Forms.Label
    Friend WithEvents lblFoodQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents lblValues As System.Windows.Forms.Label
    Friend WithEvents cboChildrenPPCustomTwo As System.Windows.Forms.ComboBox
    Friend WithEvents cboChildrenPPCustomOne As System.Windows.Forms.ComboBox
    Friend WithEvents cboChildrenPPAllowances As System.Windows.Forms.ComboBox
    Friend WithEvents cboChildrenPPSport As System.Windows.Forms.ComboBox
    Friend WithEvents cboCildrenPPEducationFee As System.Windows.Forms.ComboBox
    Friend WithEvents cboPPClothing As System.Windows.Forms.ComboBox
    Friend WithEvents lblEnterFortnightlySumm As System.Windows.Forms.Label
    Friend WithEvents cboPPChildCare As System.Windows.Forms.ComboBox
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnChildrenSavedata As System.Windows.Forms.Button
    Friend WithEvents txtChildrenCustomeTwo As System.Windows.Forms.TextBox
    Friend WithEvents lblFinQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents txtChildrenCustomTwoValue As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenCustomOneValue As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenCustomOne As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenAllowancesValue As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenSportValue As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenEduFeeValue As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenClothingValue As System.Windows.Forms.TextBox
    Friend WithEvents txtChildrenChildCareValue As System.Windows.Forms.TextBox
    Friend WithEvents lblChildrenFortnightlySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' A GroupBox never takes focus itself. An "&amp;" in its Text gives an access key, and that
    ''' key moves focus to the first child in tab order.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Controls on a tab that is not selected stay members of that page, so code can read and set
    ''' their Text at any time; only the selected page is drawn. Setting a TabPage's Visible to
    ''' False does not hide its tab header. Removing the page from TabPages does.
    ''' </summary>
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents lblHomeQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A change of tab raises Deselecting and Selecting on the TabControl before
    ''' SelectedIndexChanged. Setting e.Cancel to True in either of the first two keeps the current
    ''' tab selected, which lets a page refuse to be left while its inputs are unfinished.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblPersonalMonthlySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabPage shows in this control only after it is added to the TabPages collection. The order
    ''' of the tabs on screen follows that collection, not the number in the field name.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblHealthQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents lblEnterMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblOtherMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Calling Close raises FormClosing, and a handler can keep the form open by setting e.Cancel
    ''' to True; otherwise FormClosed follows. A form shown with Show, not ShowDialog, is disposed
    ''' when it closes, so its controls must not be used after that point.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblChildrenMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblHomeMonthlySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' With AutoSize True, a label grows to fit new text and can overlap its neighbours when a long
    ''' value is assigned. With AutoSize False, text longer than the fixed size is clipped, so a
    ''' large total may appear cut short.
    ''' </summary>
    Friend WithEvents lblPersonalQuarterlySumm As System.Windows.Forms.Label
    Friend WithEvents lblHealthMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblTransMonthlySumm As System.Windows.Forms.Label
    Friend WithEvents lblTransQuarterlySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' UseMnemonic defaults to True on a Label. An "&amp;" in assigned text is then hidden, and the
    ''' character after it is underlined. Text copied from a user-typed name therefore needs
    ''' "&amp;&amp;" in place of each ampersand, or UseMnemonic set to False, for the ampersand to
    ''' show.
    ''' </summary>
    Friend WithEvents lblOtherQuarterlySumm As System.Windows.Forms.Label
    ''' <summary>
    ''' This field hides the Shown event that Form provides, so inside this class the name Shown
    ''' means this Boolean. A handler for the form's own Shown event has to bind through
    ''' MyBase.Shown rather than Me.Shown.
    ''' </summary>
    Private Shown As Boolean
    ''' <summary>
    ''' These Boolean fields all start as False when the form is constructed, because Visual Basic
    ''' fields of a value type take their default value. Nothing in this declaration block sets them
    ''' otherwise, so any test of one of them reads False until code assigns it.
    ''' </summary>
    Private childDB As Boolean
    Private carDB As Boolean
    Private entertainmentDB As Boolean
    Private homeDB As Boolean
    Private healthDB As Boolean
    Private foodDB As Boolean
    Private otherDB As Boolean
    Private incomeDB As Boolean
    Private persDB As Boolean
    Private finDB As Boolean
    Private evaluation As Boolean
    ''' <summary>
    ''' Any component added to this container is disposed when the container is disposed. A
    ''' component created outside it, without being added, has to be disposed separately.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

End Class
