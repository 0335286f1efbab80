' Runs the main window's start-up in a single Load handler. It first counts running copies of this
' program and ends the process if there is more than one. It then shows a Status window while the
' rest of the work runs, and creates a hidden tray icon. Next it fills every per-period and
' income-frequency combo box with the same six period names in the same order, with the first one
' selected. Only after that does it call the Prep method for each tab, PrepSummeryTab and
' CheckEvaluationVersion. Last, it closes the Status window and checks ten database flags, any one
' of which ends the process.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Event for form "

    ''' <summary>
    ''' Form.Load runs on the UI thread before the main window is first shown, so every step here
    ''' delays that window. The order is deliberate: the instance check comes first so a second copy
    ''' ends before building anything. The combo boxes are filled before any Prep method is called.
    ''' The database flags are read only after every Prep call and CheckEvaluationVersion have
    ''' returned. An exception in any step leaves the rest of this handler unrun, including the
    ''' StartUp.Close call.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ModuleName is the main module's file name with its extension, for example "Budget.exe".
        ' The Unix branch compares it whole against the file names found on command lines, while
        ' the other branch strips the extension before searching.
        Dim sAppName As String = Diagnostics.Process.GetCurrentProcess.MainModule.ModuleName
        ' Holds only the text of the single-instance error shown below.
        Dim sLoadMsg As String


        ' The count includes this process whenever it matches, so a lone copy gives 1 and a second
        ' copy gives 2. It starts at 0 because the Unix branch adds one for each match it finds.
        Dim iCopies As Integer = 0
        ' On Linux under Mono the platform reports Unix, and copies are found by reading the /proc
        ' file system. Every other platform value, such as Win32NT, takes the process-name lookup
        ' in the Else branch.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Mono names every program it runs but this one after itself (mono-sgen), so here the
            ' copies are the processes whose command line names this module's file. A child of this
            ' process, which shows that command line until its own program starts, is left out.
            Dim sChildOfThis As String = vbLf & "PPid:" & vbTab & Diagnostics.Process.GetCurrentProcess.Id & vbLf
            ' sChildOfThis wraps the PPid field in line feeds, so Contains matches the whole
            ' parent-id line and never a prefix of a longer id. Example: with this process at id
            ' 1234, a status file holding a line feed, "PPid:", a tab, "12345" and a line feed
            ' does not contain the search text. That process is therefore not mistaken for a child
            ' of this one.
            For Each oProcess As Diagnostics.Process In Diagnostics.Process.GetProcesses()
                ' Reading the /proc entry of a process that has exited raises a file- or
                ' directory-not-found error. Both derive from IOException and are caught here, so
                ' that process is skipped and the loop goes on to the next one.
                Try
                    ' The cmdline file holds the process arguments separated by NUL characters, so
                    ' splitting on ChrW(0) gives one entry per argument. GetFileName drops the
                    ' directory, so an argument of "/opt/app/Budget.exe" matches "Budget.exe", and
                    ' any argument may match, not just the first. AndAlso reads the status file
                    ' only when the command line matched. A matching process whose status names
                    ' this process as its parent is not counted.
                    If Array.Exists(IO.File.ReadAllText("/proc/" & oProcess.Id & "/cmdline").Split(ChrW(0)), Function(sArg) IO.Path.GetFileName(sArg) = sAppName) AndAlso
                        Not IO.File.ReadAllText("/proc/" & oProcess.Id & "/status").Contains(sChildOfThis) Then iCopies += 1
                Catch ex As IO.IOException
                    ' That process has ended since the list was taken.
                End Try
            Next
        Else
            ' GetProcessesByName expects a name without its extension, so "Budget.exe" is searched
            ' as "Budget". The returned array includes this process, and its Length becomes the
            ' count.
            iCopies = Diagnostics.Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension(sAppName)).Length
        End If
        ' The test is greater than 1, not greater than 0, because a count of 1 stands for this
        ' process alone.
        If (iCopies > 1) Then
            sLoadMsg = "Only one instance of Basic Budget can be run at a time."
            ' The Critical style shows a stop icon, and the box is modal, blocking until it is
            ' dismissed. The End that follows stops the process at once. The tray icon and the
            ' combo boxes are never set up, and no closing events of this form run.
            MsgBox(sLoadMsg, MsgBoxStyle.Critical, "Basic Budget - Application error")
            End
        End If

        ' The Status form appears as a separate window during the long fill below. It is closed
        ' again after the Prep calls near the end of this handler.
        Dim StartUp As New Status
        With StartUp
            ' A FixedDialog border cannot be resized by dragging. The next two lines also remove
            ' the maximize and minimize buttons, so the window keeps one size while it is up.
            .FormBorderStyle = FormBorderStyle.FixedDialog
            .MaximizeBox = False
            .MinimizeBox = False
            ' KeyPreview makes the Status form receive key events before whichever of its controls
            ' has the focus.
            .KeyPreview = True
            .Activate()
            ' Show opens the form modelessly and returns at once, so Load keeps running while the
            ' window is on screen. A ShowDialog call here would halt start-up until the window was
            ' closed.
            .Show()
            ' BringToFront places the Status window at the top of the z-order, so it sits above
            ' this application's other windows.
            .BringToFront()
        End With

        'set a trayicon
        TrayIcon = New NotifyIcon
        'set the form shown bool as true
        Shown = True
        ' The tray icon is created hidden, and nothing in this handler makes it visible. It
        ' appears only if other code sets Visible to True.
        With TrayIcon
            .Visible = False
            ' Reuses this form's own icon, so the tray shows the same image as the window's title
            ' bar.
            .Icon = Me.Icon
            ' Text is the tooltip shown when the pointer rests on the tray icon. The platform
            ' limits its length, and this short name fits well within that limit.
            .Text = "Basic Budget"
            ' IconMenu supplies the menu that opens on a right click of the tray icon. It is set
            ' through the older ContextMenu property, not ContextMenuStrip.
            .ContextMenu = IconMenu
        End With

        'Build the controls for the Children Form

        'Setup the combo boxes for the children Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cboPPClothing.Items.Add("Weekly")
        ' Every period box in this handler gets the same six strings in the same order, so a box's
        ' SelectedIndex maps to a period: 0 Weekly, 1 Fortnightly, 2 Monthly, 3 Quarterly, 4 "6
        ' Monthly", 5 Annually. Any change to the list or its order has to be made in every block
        ' alike.
        cboPPClothing.Items.Add("Fortnightly")
        cboPPClothing.Items.Add("Monthly")
        cboPPClothing.Items.Add("Quarterly")
        ' The box holds only these strings, with no separate value, so SelectedItem and Text
        ' return them exactly as written here, including the digit and space in "6 Monthly".
        cboPPClothing.Items.Add("6 Monthly")
        cboPPClothing.Items.Add("Annually")
        ' Setting SelectedIndex to 0 after the six Adds makes Weekly the starting choice. Set
        ' before the Adds, it would throw, because an empty box has no index 0.
        cboPPClothing.SelectedIndex = 0

        cboPPChildCare.Items.Add("Weekly")
        cboPPChildCare.Items.Add("Fortnightly")
        cboPPChildCare.Items.Add("Monthly")
        cboPPChildCare.Items.Add("Quarterly")
        cboPPChildCare.Items.Add("6 Monthly")
        cboPPChildCare.Items.Add("Annually")
        ' Selecting index 0 on a box that had none selected raises its SelectedIndexChanged event.
        ' Any handler attached to that event runs now, during Load, before the Prep methods have
        ' been called.
        cboPPChildCare.SelectedIndex = 0

        cboCildrenPPEducationFee.Items.Add("Weekly")
        cboCildrenPPEducationFee.Items.Add("Fortnightly")
        cboCildrenPPEducationFee.Items.Add("Monthly")
        cboCildrenPPEducationFee.Items.Add("Quarterly")
        cboCildrenPPEducationFee.Items.Add("6 Monthly")
        cboCildrenPPEducationFee.Items.Add("Annually")
        cboCildrenPPEducationFee.SelectedIndex = 0

        cboChildrenPPSport.Items.Add("Weekly")
        cboChildrenPPSport.Items.Add("Fortnightly")
        cboChildrenPPSport.Items.Add("Monthly")
        cboChildrenPPSport.Items.Add("Quarterly")
        cboChildrenPPSport.Items.Add("6 Monthly")
        cboChildrenPPSport.Items.Add("Annually")
        ' Items.Add appends to the end of the list. Running a block twice on the same box would
        ' leave twelve items, with the second "Weekly" at index 6. Each box is filled only once
        ' here because Load is raised once for a form instance.
        cboChildrenPPSport.SelectedIndex = 0

        cboChildrenPPAllowances.Items.Add("Weekly")
        cboChildrenPPAllowances.Items.Add("Fortnightly")
        cboChildrenPPAllowances.Items.Add("Monthly")
        cboChildrenPPAllowances.Items.Add("Quarterly")
        cboChildrenPPAllowances.Items.Add("6 Monthly")
        cboChildrenPPAllowances.Items.Add("Annually")
        cboChildrenPPAllowances.SelectedIndex = 0

        cboChildrenPPCustomOne.Items.Add("Weekly")
        cboChildrenPPCustomOne.Items.Add("Fortnightly")
        cboChildrenPPCustomOne.Items.Add("Monthly")
        cboChildrenPPCustomOne.Items.Add("Quarterly")
        cboChildrenPPCustomOne.Items.Add("6 Monthly")
        cboChildrenPPCustomOne.Items.Add("Annually")
        cboChildrenPPCustomOne.SelectedIndex = 0

        cboChildrenPPCustomTwo.Items.Add("Weekly")
        cboChildrenPPCustomTwo.Items.Add("Fortnightly")
        cboChildrenPPCustomTwo.Items.Add("Monthly")
        cboChildrenPPCustomTwo.Items.Add("Quarterly")
        cboChildrenPPCustomTwo.Items.Add("6 Monthly")
        cboChildrenPPCustomTwo.Items.Add("Annually")
        cboChildrenPPCustomTwo.SelectedIndex = 0


        'Build the controls for the Car Form 
        'Setup the combo boxes for the Car Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cboRegistrationPP.Items.Add("Weekly")
        ' The car section repeats the six-item pattern for its nine boxes, from registration
        ' through the two custom transport categories. The same index-to-period mapping holds for
        ' each of them.
        cboRegistrationPP.Items.Add("Fortnightly")
        cboRegistrationPP.Items.Add("Monthly")
        cboRegistrationPP.Items.Add("Quarterly")
        cboRegistrationPP.Items.Add("6 Monthly")
        cboRegistrationPP.Items.Add("Annually")
        cboRegistrationPP.SelectedIndex = 0

        cboInsurancesPP.Items.Add("Weekly")
        cboInsurancesPP.Items.Add("Fortnightly")
        cboInsurancesPP.Items.Add("Monthly")
        cboInsurancesPP.Items.Add("Quarterly")
        cboInsurancesPP.Items.Add("6 Monthly")
        cboInsurancesPP.Items.Add("Annually")
        ' Example: after this line cboInsurancesPP.Text reads "Weekly" and SelectedIndex is 0. If
        ' the user picks "Quarterly", SelectedIndex becomes 3.
        cboInsurancesPP.SelectedIndex = 0

        cboAssociationsPP.Items.Add("Weekly")
        cboAssociationsPP.Items.Add("Fortnightly")
        cboAssociationsPP.Items.Add("Monthly")
        cboAssociationsPP.Items.Add("Quarterly")
        cboAssociationsPP.Items.Add("6 Monthly")
        cboAssociationsPP.Items.Add("Annually")
        cboAssociationsPP.SelectedIndex = 0

        cboMaintenancePP.Items.Add("Weekly")
        cboMaintenancePP.Items.Add("Fortnightly")
        cboMaintenancePP.Items.Add("Monthly")
        cboMaintenancePP.Items.Add("Quarterly")
        cboMaintenancePP.Items.Add("6 Monthly")
        cboMaintenancePP.Items.Add("Annually")
        cboMaintenancePP.SelectedIndex = 0

        cboPetrolOilPP.Items.Add("Weekly")
        cboPetrolOilPP.Items.Add("Fortnightly")
        cboPetrolOilPP.Items.Add("Monthly")
        cboPetrolOilPP.Items.Add("Quarterly")
        cboPetrolOilPP.Items.Add("6 Monthly")
        cboPetrolOilPP.Items.Add("Annually")
        cboPetrolOilPP.SelectedIndex = 0

        cboRepaymentsPP.Items.Add("Weekly")
        cboRepaymentsPP.Items.Add("Fortnightly")
        cboRepaymentsPP.Items.Add("Monthly")
        cboRepaymentsPP.Items.Add("Quarterly")
        cboRepaymentsPP.Items.Add("6 Monthly")
        cboRepaymentsPP.Items.Add("Annually")
        cboRepaymentsPP.SelectedIndex = 0

        cboPublicTransportPP.Items.Add("Weekly")
        cboPublicTransportPP.Items.Add("Fortnightly")
        cboPublicTransportPP.Items.Add("Monthly")
        cboPublicTransportPP.Items.Add("Quarterly")
        cboPublicTransportPP.Items.Add("6 Monthly")
        cboPublicTransportPP.Items.Add("Annually")
        cboPublicTransportPP.SelectedIndex = 0

        cboTransportCatOnePP.Items.Add("Weekly")
        cboTransportCatOnePP.Items.Add("Fortnightly")
        cboTransportCatOnePP.Items.Add("Monthly")
        cboTransportCatOnePP.Items.Add("Quarterly")
        cboTransportCatOnePP.Items.Add("6 Monthly")
        cboTransportCatOnePP.Items.Add("Annually")
        cboTransportCatOnePP.SelectedIndex = 0


        ' The second custom transport box is filled exactly like the first, so both custom
        ' categories offer the same choices as the named ones.
        cboTransportCatTwoPP.Items.Add("Weekly")
        cboTransportCatTwoPP.Items.Add("Fortnightly")
        cboTransportCatTwoPP.Items.Add("Monthly")
        cboTransportCatTwoPP.Items.Add("Quarterly")
        cboTransportCatTwoPP.Items.Add("6 Monthly")
        cboTransportCatTwoPP.Items.Add("Annually")
        cboTransportCatTwoPP.SelectedIndex = 0

        'Build the controls for the Entertainment Form 
        'Setup the combo boxes for the Entertainment Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cboRestaurantsBarsPP.Items.Add("Weekly")
        ' The entertainment boxes, including the two custom ones at the end, follow the same order
        ' of six strings, so index 5 means Annually here as it does everywhere else.
        cboRestaurantsBarsPP.Items.Add("Fortnightly")
        cboRestaurantsBarsPP.Items.Add("Monthly")
        cboRestaurantsBarsPP.Items.Add("Quarterly")
        cboRestaurantsBarsPP.Items.Add("6 Monthly")
        cboRestaurantsBarsPP.Items.Add("Annually")
        cboRestaurantsBarsPP.SelectedIndex = 0

        cboConcertsTheatersPP.Items.Add("Weekly")
        cboConcertsTheatersPP.Items.Add("Fortnightly")
        cboConcertsTheatersPP.Items.Add("Monthly")
        cboConcertsTheatersPP.Items.Add("Quarterly")
        cboConcertsTheatersPP.Items.Add("6 Monthly")
        cboConcertsTheatersPP.Items.Add("Annually")
        cboConcertsTheatersPP.SelectedIndex = 0

        cboMoviesVideosPP.Items.Add("Weekly")
        cboMoviesVideosPP.Items.Add("Fortnightly")
        cboMoviesVideosPP.Items.Add("Monthly")
        cboMoviesVideosPP.Items.Add("Quarterly")
        cboMoviesVideosPP.Items.Add("6 Monthly")
        cboMoviesVideosPP.Items.Add("Annually")
        cboMoviesVideosPP.SelectedIndex = 0

        cboCDsDVDsPP.Items.Add("Weekly")
        cboCDsDVDsPP.Items.Add("Fortnightly")
        cboCDsDVDsPP.Items.Add("Monthly")
        cboCDsDVDsPP.Items.Add("Quarterly")
        cboCDsDVDsPP.Items.Add("6 Monthly")
        cboCDsDVDsPP.Items.Add("Annually")
        cboCDsDVDsPP.SelectedIndex = 0

        cboSportsFitnessPP.Items.Add("Weekly")
        cboSportsFitnessPP.Items.Add("Fortnightly")
        cboSportsFitnessPP.Items.Add("Monthly")
        cboSportsFitnessPP.Items.Add("Quarterly")
        cboSportsFitnessPP.Items.Add("6 Monthly")
        cboSportsFitnessPP.Items.Add("Annually")
        cboSportsFitnessPP.SelectedIndex = 0

        cboClubsHobbiesPP.Items.Add("Weekly")
        cboClubsHobbiesPP.Items.Add("Fortnightly")
        cboClubsHobbiesPP.Items.Add("Monthly")
        cboClubsHobbiesPP.Items.Add("Quarterly")
        cboClubsHobbiesPP.Items.Add("6 Monthly")
        cboClubsHobbiesPP.Items.Add("Annually")
        cboClubsHobbiesPP.SelectedIndex = 0

        cboEnterCusOnePP.Items.Add("Weekly")
        cboEnterCusOnePP.Items.Add("Fortnightly")
        cboEnterCusOnePP.Items.Add("Monthly")
        cboEnterCusOnePP.Items.Add("Quarterly")
        cboEnterCusOnePP.Items.Add("6 Monthly")
        cboEnterCusOnePP.Items.Add("Annually")
        cboEnterCusOnePP.SelectedIndex = 0

        cboEnterCusTwoPP.Items.Add("Weekly")
        cboEnterCusTwoPP.Items.Add("Fortnightly")
        cboEnterCusTwoPP.Items.Add("Monthly")
        cboEnterCusTwoPP.Items.Add("Quarterly")
        cboEnterCusTwoPP.Items.Add("6 Monthly")
        cboEnterCusTwoPP.Items.Add("Annually")
        cboEnterCusTwoPP.SelectedIndex = 0

        'Build the controls for the Personal Form 
        'Setup the combo boxes for the Personal Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cboSelfClothingShoes.Items.Add("Weekly")
        ' These personal boxes are named without a PP suffix but are filled exactly like the
        ' others. There are separate blocks for the self and partner entries, plus two custom
        ' ones.
        cboSelfClothingShoes.Items.Add("Fortnightly")
        cboSelfClothingShoes.Items.Add("Monthly")
        cboSelfClothingShoes.Items.Add("Quarterly")
        cboSelfClothingShoes.Items.Add("6 Monthly")
        cboSelfClothingShoes.Items.Add("Annually")
        cboSelfClothingShoes.SelectedIndex = 0

        cboSelfHairCare.Items.Add("Weekly")
        cboSelfHairCare.Items.Add("Fortnightly")
        cboSelfHairCare.Items.Add("Monthly")
        cboSelfHairCare.Items.Add("Quarterly")
        cboSelfHairCare.Items.Add("6 Monthly")
        cboSelfHairCare.Items.Add("Annually")
        cboSelfHairCare.SelectedIndex = 0

        cboSelfToiletries.Items.Add("Weekly")
        cboSelfToiletries.Items.Add("Fortnightly")
        cboSelfToiletries.Items.Add("Monthly")
        cboSelfToiletries.Items.Add("Quarterly")
        cboSelfToiletries.Items.Add("6 Monthly")
        cboSelfToiletries.Items.Add("Annually")
        cboSelfToiletries.SelectedIndex = 0

        cboPartnerClothingShoes.Items.Add("Weekly")
        cboPartnerClothingShoes.Items.Add("Fortnightly")
        cboPartnerClothingShoes.Items.Add("Monthly")
        cboPartnerClothingShoes.Items.Add("Quarterly")
        cboPartnerClothingShoes.Items.Add("6 Monthly")
        cboPartnerClothingShoes.Items.Add("Annually")
        cboPartnerClothingShoes.SelectedIndex = 0

        cboPartnerHairCare.Items.Add("Weekly")
        cboPartnerHairCare.Items.Add("Fortnightly")
        cboPartnerHairCare.Items.Add("Monthly")
        cboPartnerHairCare.Items.Add("Quarterly")
        cboPartnerHairCare.Items.Add("6 Monthly")
        cboPartnerHairCare.Items.Add("Annually")
        cboPartnerHairCare.SelectedIndex = 0

        cboPartnerToiletriesCosmetics.Items.Add("Weekly")
        cboPartnerToiletriesCosmetics.Items.Add("Fortnightly")
        cboPartnerToiletriesCosmetics.Items.Add("Monthly")
        cboPartnerToiletriesCosmetics.Items.Add("Quarterly")
        cboPartnerToiletriesCosmetics.Items.Add("6 Monthly")
        cboPartnerToiletriesCosmetics.Items.Add("Annually")
        cboPartnerToiletriesCosmetics.SelectedIndex = 0

        cboCustomePPOnePers.Items.Add("Weekly")
        ' The custom personal boxes are filled with the same list as the named ones, so nothing
        ' here depends on whether a custom category has been used.
        cboCustomePPOnePers.Items.Add("Fortnightly")
        cboCustomePPOnePers.Items.Add("Monthly")
        cboCustomePPOnePers.Items.Add("Quarterly")
        cboCustomePPOnePers.Items.Add("6 Monthly")
        cboCustomePPOnePers.Items.Add("Annually")
        cboCustomePPOnePers.SelectedIndex = 0

        cboCustomePPTwoPers.Items.Add("Weekly")
        cboCustomePPTwoPers.Items.Add("Fortnightly")
        cboCustomePPTwoPers.Items.Add("Monthly")
        cboCustomePPTwoPers.Items.Add("Quarterly")
        cboCustomePPTwoPers.Items.Add("6 Monthly")
        cboCustomePPTwoPers.Items.Add("Annually")
        cboCustomePPTwoPers.SelectedIndex = 0

        'Build the controls for the Financial Form 
        'Setup the combo boxes for the Financial Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cboPersonalLoansPP.Items.Add("Weekly")
        ' The financial boxes keep the self and partner tax and insurance entries apart, each with
        ' its own period choice that starts on Weekly.
        cboPersonalLoansPP.Items.Add("Fortnightly")
        cboPersonalLoansPP.Items.Add("Monthly")
        cboPersonalLoansPP.Items.Add("Quarterly")
        cboPersonalLoansPP.Items.Add("6 Monthly")
        cboPersonalLoansPP.Items.Add("Annually")
        cboPersonalLoansPP.SelectedIndex = 0

        cboCreditCardsPP.Items.Add("Weekly")
        cboCreditCardsPP.Items.Add("Fortnightly")
        cboCreditCardsPP.Items.Add("Monthly")
        cboCreditCardsPP.Items.Add("Quarterly")
        cboCreditCardsPP.Items.Add("6 Monthly")
        cboCreditCardsPP.Items.Add("Annually")
        cboCreditCardsPP.SelectedIndex = 0

        cboBankFeesAndChargesPP.Items.Add("Weekly")
        cboBankFeesAndChargesPP.Items.Add("Fortnightly")
        cboBankFeesAndChargesPP.Items.Add("Monthly")
        cboBankFeesAndChargesPP.Items.Add("Quarterly")
        cboBankFeesAndChargesPP.Items.Add("6 Monthly")
        cboBankFeesAndChargesPP.Items.Add("Annually")
        cboBankFeesAndChargesPP.SelectedIndex = 0

        cboSelfTaxPP.Items.Add("Weekly")
        cboSelfTaxPP.Items.Add("Fortnightly")
        cboSelfTaxPP.Items.Add("Monthly")
        cboSelfTaxPP.Items.Add("Quarterly")
        cboSelfTaxPP.Items.Add("6 Monthly")
        cboSelfTaxPP.Items.Add("Annually")
        cboSelfTaxPP.SelectedIndex = 0

        cboSelfInsurancePP.Items.Add("Weekly")
        cboSelfInsurancePP.Items.Add("Fortnightly")
        cboSelfInsurancePP.Items.Add("Monthly")
        cboSelfInsurancePP.Items.Add("Quarterly")
        cboSelfInsurancePP.Items.Add("6 Monthly")
        cboSelfInsurancePP.Items.Add("Annually")
        cboSelfInsurancePP.SelectedIndex = 0

        cboPartnerTaxPP.Items.Add("Weekly")
        cboPartnerTaxPP.Items.Add("Fortnightly")
        cboPartnerTaxPP.Items.Add("Monthly")
        cboPartnerTaxPP.Items.Add("Quarterly")
        cboPartnerTaxPP.Items.Add("6 Monthly")
        cboPartnerTaxPP.Items.Add("Annually")
        cboPartnerTaxPP.SelectedIndex = 0

        cboPartnerInsurancePP.Items.Add("Weekly")
        cboPartnerInsurancePP.Items.Add("Fortnightly")
        cboPartnerInsurancePP.Items.Add("Monthly")
        cboPartnerInsurancePP.Items.Add("Quarterly")
        cboPartnerInsurancePP.Items.Add("6 Monthly")
        cboPartnerInsurancePP.Items.Add("Annually")
        cboPartnerInsurancePP.SelectedIndex = 0

        cboFinanCustOnePP.Items.Add("Weekly")
        cboFinanCustOnePP.Items.Add("Fortnightly")
        cboFinanCustOnePP.Items.Add("Monthly")
        cboFinanCustOnePP.Items.Add("Quarterly")
        cboFinanCustOnePP.Items.Add("6 Monthly")
        cboFinanCustOnePP.Items.Add("Annually")
        cboFinanCustOnePP.SelectedIndex = 0

        cboFinanCustTwoPP.Items.Add("Weekly")
        cboFinanCustTwoPP.Items.Add("Fortnightly")
        cboFinanCustTwoPP.Items.Add("Monthly")
        cboFinanCustTwoPP.Items.Add("Quarterly")
        cboFinanCustTwoPP.Items.Add("6 Monthly")
        cboFinanCustTwoPP.Items.Add("Annually")
        cboFinanCustTwoPP.SelectedIndex = 0

        'Build the controls for the Home Form 
        'Setup the combo boxes for the Home Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cmbHomeMortgageOrRentPP.Items.Add("Weekly")
        ' From the Home section onward the boxes carry a cmb prefix instead of cbo, but they are
        ' filled and defaulted in the same way.
        cmbHomeMortgageOrRentPP.Items.Add("Fortnightly")
        cmbHomeMortgageOrRentPP.Items.Add("Monthly")
        cmbHomeMortgageOrRentPP.Items.Add("Quarterly")
        cmbHomeMortgageOrRentPP.Items.Add("6 Monthly")
        cmbHomeMortgageOrRentPP.Items.Add("Annually")
        ' Example: a mortgage paid monthly is recorded by picking "Monthly", which gives
        ' SelectedIndex 2. Until the user picks something, the box shows "Weekly" at index 0.
        cmbHomeMortgageOrRentPP.SelectedIndex = 0

        cmbCouncilRatesPP.Items.Add("Weekly")
        cmbCouncilRatesPP.Items.Add("Fortnightly")
        cmbCouncilRatesPP.Items.Add("Monthly")
        cmbCouncilRatesPP.Items.Add("Quarterly")
        cmbCouncilRatesPP.Items.Add("6 Monthly")
        cmbCouncilRatesPP.Items.Add("Annually")
        cmbCouncilRatesPP.SelectedIndex = 0

        cmbWaterPP.Items.Add("Weekly")
        cmbWaterPP.Items.Add("Fortnightly")
        cmbWaterPP.Items.Add("Monthly")
        cmbWaterPP.Items.Add("Quarterly")
        cmbWaterPP.Items.Add("6 Monthly")
        cmbWaterPP.Items.Add("Annually")
        cmbWaterPP.SelectedIndex = 0

        cmbSewagePP.Items.Add("Weekly")
        cmbSewagePP.Items.Add("Fortnightly")
        cmbSewagePP.Items.Add("Monthly")
        cmbSewagePP.Items.Add("Quarterly")
        cmbSewagePP.Items.Add("6 Monthly")
        cmbSewagePP.Items.Add("Annually")
        cmbSewagePP.SelectedIndex = 0

        cmbRefusePP.Items.Add("Weekly")
        cmbRefusePP.Items.Add("Fortnightly")
        cmbRefusePP.Items.Add("Monthly")
        cmbRefusePP.Items.Add("Quarterly")
        cmbRefusePP.Items.Add("6 Monthly")
        cmbRefusePP.Items.Add("Annually")
        cmbRefusePP.SelectedIndex = 0

        cmbElectricityPP.Items.Add("Weekly")
        cmbElectricityPP.Items.Add("Fortnightly")
        cmbElectricityPP.Items.Add("Monthly")
        cmbElectricityPP.Items.Add("Quarterly")
        cmbElectricityPP.Items.Add("6 Monthly")
        cmbElectricityPP.Items.Add("Annually")
        cmbElectricityPP.SelectedIndex = 0

        cmbGasPP.Items.Add("Weekly")
        cmbGasPP.Items.Add("Fortnightly")
        cmbGasPP.Items.Add("Monthly")
        cmbGasPP.Items.Add("Quarterly")
        cmbGasPP.Items.Add("6 Monthly")
        cmbGasPP.Items.Add("Annually")
        cmbGasPP.SelectedIndex = 0

        cmbHomePhonePP.Items.Add("Weekly")
        cmbHomePhonePP.Items.Add("Fortnightly")
        cmbHomePhonePP.Items.Add("Monthly")
        cmbHomePhonePP.Items.Add("Quarterly")
        cmbHomePhonePP.Items.Add("6 Monthly")
        cmbHomePhonePP.Items.Add("Annually")
        cmbHomePhonePP.SelectedIndex = 0

        cmbMobilePhonePP.Items.Add("Weekly")
        cmbMobilePhonePP.Items.Add("Fortnightly")
        cmbMobilePhonePP.Items.Add("Monthly")
        cmbMobilePhonePP.Items.Add("Quarterly")
        cmbMobilePhonePP.Items.Add("6 Monthly")
        cmbMobilePhonePP.Items.Add("Annually")
        cmbMobilePhonePP.SelectedIndex = 0

        cmbMobilePhonePartnerPP.Items.Add("Weekly")
        ' The partner's mobile phone has its own box, separate from cmbMobilePhonePP above, so the
        ' two phones can use different periods.
        cmbMobilePhonePartnerPP.Items.Add("Fortnightly")
        cmbMobilePhonePartnerPP.Items.Add("Monthly")
        cmbMobilePhonePartnerPP.Items.Add("Quarterly")
        cmbMobilePhonePartnerPP.Items.Add("6 Monthly")
        cmbMobilePhonePartnerPP.Items.Add("Annually")
        cmbMobilePhonePartnerPP.SelectedIndex = 0

        cmbBodyCorpPP.Items.Add("Weekly")
        cmbBodyCorpPP.Items.Add("Fortnightly")
        cmbBodyCorpPP.Items.Add("Monthly")
        cmbBodyCorpPP.Items.Add("Quarterly")
        cmbBodyCorpPP.Items.Add("6 Monthly")
        cmbBodyCorpPP.Items.Add("Annually")
        cmbBodyCorpPP.SelectedIndex = 0

        cmbRenovationsPP.Items.Add("Weekly")
        cmbRenovationsPP.Items.Add("Fortnightly")
        cmbRenovationsPP.Items.Add("Monthly")
        cmbRenovationsPP.Items.Add("Quarterly")
        cmbRenovationsPP.Items.Add("6 Monthly")
        cmbRenovationsPP.Items.Add("Annually")
        cmbRenovationsPP.SelectedIndex = 0

        cmbFurnitureOrAppliancesPP.Items.Add("Weekly")
        cmbFurnitureOrAppliancesPP.Items.Add("Fortnightly")
        cmbFurnitureOrAppliancesPP.Items.Add("Monthly")
        cmbFurnitureOrAppliancesPP.Items.Add("Quarterly")
        cmbFurnitureOrAppliancesPP.Items.Add("6 Monthly")
        cmbFurnitureOrAppliancesPP.Items.Add("Annually")
        cmbFurnitureOrAppliancesPP.SelectedIndex = 0

        cmbInsurancePP.Items.Add("Weekly")
        cmbInsurancePP.Items.Add("Fortnightly")
        cmbInsurancePP.Items.Add("Monthly")
        cmbInsurancePP.Items.Add("Quarterly")
        cmbInsurancePP.Items.Add("6 Monthly")
        cmbInsurancePP.Items.Add("Annually")
        cmbInsurancePP.SelectedIndex = 0

        cmbGardenPP.Items.Add("Weekly")
        cmbGardenPP.Items.Add("Fortnightly")
        cmbGardenPP.Items.Add("Monthly")
        cmbGardenPP.Items.Add("Quarterly")
        cmbGardenPP.Items.Add("6 Monthly")
        cmbGardenPP.Items.Add("Annually")
        cmbGardenPP.SelectedIndex = 0

        'Build the controls for the Health Form 
        'Setup the combo boxes for the Health Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cmbDocPP.Items.Add("Weekly")
        ' The health boxes, including the two custom categories, use the same six choices with
        ' Weekly selected.
        cmbDocPP.Items.Add("Fortnightly")
        cmbDocPP.Items.Add("Monthly")
        cmbDocPP.Items.Add("Quarterly")
        cmbDocPP.Items.Add("6 Monthly")
        cmbDocPP.Items.Add("Annually")
        cmbDocPP.SelectedIndex = 0

        cmbDentistPP.Items.Add("Weekly")
        cmbDentistPP.Items.Add("Fortnightly")
        cmbDentistPP.Items.Add("Monthly")
        cmbDentistPP.Items.Add("Quarterly")
        cmbDentistPP.Items.Add("6 Monthly")
        cmbDentistPP.Items.Add("Annually")
        cmbDentistPP.SelectedIndex = 0

        cmbOptometristPP.Items.Add("Weekly")
        cmbOptometristPP.Items.Add("Fortnightly")
        cmbOptometristPP.Items.Add("Monthly")
        cmbOptometristPP.Items.Add("Quarterly")
        cmbOptometristPP.Items.Add("6 Monthly")
        cmbOptometristPP.Items.Add("Annually")
        cmbOptometristPP.SelectedIndex = 0

        cmbSpecialistPP.Items.Add("Weekly")
        cmbSpecialistPP.Items.Add("Fortnightly")
        cmbSpecialistPP.Items.Add("Monthly")
        cmbSpecialistPP.Items.Add("Quarterly")
        cmbSpecialistPP.Items.Add("6 Monthly")
        cmbSpecialistPP.Items.Add("Annually")
        cmbSpecialistPP.SelectedIndex = 0

        cmbPharmacyPP.Items.Add("Weekly")
        cmbPharmacyPP.Items.Add("Fortnightly")
        cmbPharmacyPP.Items.Add("Monthly")
        cmbPharmacyPP.Items.Add("Quarterly")
        cmbPharmacyPP.Items.Add("6 Monthly")
        cmbPharmacyPP.Items.Add("Annually")
        cmbPharmacyPP.SelectedIndex = 0

        cmbHealthCustCatOnePP.Items.Add("Weekly")
        cmbHealthCustCatOnePP.Items.Add("Fortnightly")
        cmbHealthCustCatOnePP.Items.Add("Monthly")
        cmbHealthCustCatOnePP.Items.Add("Quarterly")
        cmbHealthCustCatOnePP.Items.Add("6 Monthly")
        cmbHealthCustCatOnePP.Items.Add("Annually")
        cmbHealthCustCatOnePP.SelectedIndex = 0

        cmbHealthCustCatTwoPP.Items.Add("Weekly")
        cmbHealthCustCatTwoPP.Items.Add("Fortnightly")
        cmbHealthCustCatTwoPP.Items.Add("Monthly")
        cmbHealthCustCatTwoPP.Items.Add("Quarterly")
        cmbHealthCustCatTwoPP.Items.Add("6 Monthly")
        cmbHealthCustCatTwoPP.Items.Add("Annually")
        cmbHealthCustCatTwoPP.SelectedIndex = 0

        'Build the controls for the Food Form 
        'Setup the combo boxes for the Food Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cmbSupermarketPP.Items.Add("Weekly")
        ' The food section has three custom boxes rather than two, and each one gets the full list
        ' and a Weekly default.
        cmbSupermarketPP.Items.Add("Fortnightly")
        cmbSupermarketPP.Items.Add("Monthly")
        cmbSupermarketPP.Items.Add("Quarterly")
        cmbSupermarketPP.Items.Add("6 Monthly")
        cmbSupermarketPP.Items.Add("Annually")
        cmbSupermarketPP.SelectedIndex = 0

        cmbFruitVegetablesPP.Items.Add("Weekly")
        cmbFruitVegetablesPP.Items.Add("Fortnightly")
        cmbFruitVegetablesPP.Items.Add("Monthly")
        cmbFruitVegetablesPP.Items.Add("Quarterly")
        cmbFruitVegetablesPP.Items.Add("6 Monthly")
        cmbFruitVegetablesPP.Items.Add("Annually")
        cmbFruitVegetablesPP.SelectedIndex = 0

        cmbButcherPP.Items.Add("Weekly")
        cmbButcherPP.Items.Add("Fortnightly")
        cmbButcherPP.Items.Add("Monthly")
        cmbButcherPP.Items.Add("Quarterly")
        cmbButcherPP.Items.Add("6 Monthly")
        cmbButcherPP.Items.Add("Annually")
        cmbButcherPP.SelectedIndex = 0

        cmbAlcoholPP.Items.Add("Weekly")
        cmbAlcoholPP.Items.Add("Fortnightly")
        cmbAlcoholPP.Items.Add("Monthly")
        cmbAlcoholPP.Items.Add("Quarterly")
        cmbAlcoholPP.Items.Add("6 Monthly")
        cmbAlcoholPP.Items.Add("Annually")
        cmbAlcoholPP.SelectedIndex = 0

        cmbFoodCustOnePP.Items.Add("Weekly")
        cmbFoodCustOnePP.Items.Add("Fortnightly")
        cmbFoodCustOnePP.Items.Add("Monthly")
        cmbFoodCustOnePP.Items.Add("Quarterly")
        cmbFoodCustOnePP.Items.Add("6 Monthly")
        cmbFoodCustOnePP.Items.Add("Annually")
        cmbFoodCustOnePP.SelectedIndex = 0

        cmbFoodCustTwoPP.Items.Add("Weekly")
        cmbFoodCustTwoPP.Items.Add("Fortnightly")
        cmbFoodCustTwoPP.Items.Add("Monthly")
        cmbFoodCustTwoPP.Items.Add("Quarterly")
        cmbFoodCustTwoPP.Items.Add("6 Monthly")
        cmbFoodCustTwoPP.Items.Add("Annually")
        cmbFoodCustTwoPP.SelectedIndex = 0

        cmbFoodCustThreePP.Items.Add("Weekly")
        cmbFoodCustThreePP.Items.Add("Fortnightly")
        cmbFoodCustThreePP.Items.Add("Monthly")
        cmbFoodCustThreePP.Items.Add("Quarterly")
        cmbFoodCustThreePP.Items.Add("6 Monthly")
        cmbFoodCustThreePP.Items.Add("Annually")
        cmbFoodCustThreePP.SelectedIndex = 0

        'Build the controls for the Other Form 
        'Setup the combo boxes for the other Per Period ComboBoxes
        'Items for Per Period ComboBox Items
        cmbPetCarePP.Items.Add("Weekly")
        ' The boxes in the Other section follow the same pattern, ending with two custom
        ' categories.
        cmbPetCarePP.Items.Add("Fortnightly")
        cmbPetCarePP.Items.Add("Monthly")
        cmbPetCarePP.Items.Add("Quarterly")
        cmbPetCarePP.Items.Add("6 Monthly")
        cmbPetCarePP.Items.Add("Annually")
        cmbPetCarePP.SelectedIndex = 0

        cmbSubscriptionsPP.Items.Add("Weekly")
        cmbSubscriptionsPP.Items.Add("Fortnightly")
        cmbSubscriptionsPP.Items.Add("Monthly")
        cmbSubscriptionsPP.Items.Add("Quarterly")
        cmbSubscriptionsPP.Items.Add("6 Monthly")
        cmbSubscriptionsPP.Items.Add("Annually")
        cmbSubscriptionsPP.SelectedIndex = 0

        cmbBooksPP.Items.Add("Weekly")
        cmbBooksPP.Items.Add("Fortnightly")
        cmbBooksPP.Items.Add("Monthly")
        cmbBooksPP.Items.Add("Quarterly")
        cmbBooksPP.Items.Add("6 Monthly")
        cmbBooksPP.Items.Add("Annually")
        cmbBooksPP.SelectedIndex = 0

        cmbGiftsPP.Items.Add("Weekly")
        cmbGiftsPP.Items.Add("Fortnightly")
        cmbGiftsPP.Items.Add("Monthly")
        cmbGiftsPP.Items.Add("Quarterly")
        cmbGiftsPP.Items.Add("6 Monthly")
        cmbGiftsPP.Items.Add("Annually")
        cmbGiftsPP.SelectedIndex = 0

        cmbDonationsPP.Items.Add("Weekly")
        cmbDonationsPP.Items.Add("Fortnightly")
        cmbDonationsPP.Items.Add("Monthly")
        cmbDonationsPP.Items.Add("Quarterly")
        cmbDonationsPP.Items.Add("6 Monthly")
        cmbDonationsPP.Items.Add("Annually")
        cmbDonationsPP.SelectedIndex = 0

        cmbOtherCustOnePP.Items.Add("Weekly")
        cmbOtherCustOnePP.Items.Add("Fortnightly")
        cmbOtherCustOnePP.Items.Add("Monthly")
        cmbOtherCustOnePP.Items.Add("Quarterly")
        cmbOtherCustOnePP.Items.Add("6 Monthly")
        cmbOtherCustOnePP.Items.Add("Annually")
        cmbOtherCustOnePP.SelectedIndex = 0

        cmbOtherCustTwoPP.Items.Add("Weekly")
        cmbOtherCustTwoPP.Items.Add("Fortnightly")
        cmbOtherCustTwoPP.Items.Add("Monthly")
        cmbOtherCustTwoPP.Items.Add("Quarterly")
        cmbOtherCustTwoPP.Items.Add("6 Monthly")
        cmbOtherCustTwoPP.Items.Add("Annually")
        cmbOtherCustTwoPP.SelectedIndex = 0

        'Build the controls for the Income or Savings Form 
        'Setup the combo boxes for the Income Frequency ComboBoxes
        cmbFreqSelfFull.Items.Add("Weekly")
        ' The income boxes set how often each income is received. They use the same six strings
        ' and index order as the expense boxes, so a given index means the same period on both
        ' sides.
        cmbFreqSelfFull.Items.Add("Fortnightly")
        cmbFreqSelfFull.Items.Add("Monthly")
        cmbFreqSelfFull.Items.Add("Quarterly")
        cmbFreqSelfFull.Items.Add("6 Monthly")
        cmbFreqSelfFull.Items.Add("Annually")
        cmbFreqSelfFull.SelectedIndex = 0

        cmbFreqSelfPart.Items.Add("Weekly")
        cmbFreqSelfPart.Items.Add("Fortnightly")
        cmbFreqSelfPart.Items.Add("Monthly")
        cmbFreqSelfPart.Items.Add("Quarterly")
        cmbFreqSelfPart.Items.Add("6 Monthly")
        cmbFreqSelfPart.Items.Add("Annually")
        cmbFreqSelfPart.SelectedIndex = 0

        cmbFreqSelfOver.Items.Add("Weekly")
        cmbFreqSelfOver.Items.Add("Fortnightly")
        cmbFreqSelfOver.Items.Add("Monthly")
        cmbFreqSelfOver.Items.Add("Quarterly")
        cmbFreqSelfOver.Items.Add("6 Monthly")
        cmbFreqSelfOver.Items.Add("Annually")
        cmbFreqSelfOver.SelectedIndex = 0

        cmbFreqPartFull.Items.Add("Weekly")
        cmbFreqPartFull.Items.Add("Fortnightly")
        cmbFreqPartFull.Items.Add("Monthly")
        cmbFreqPartFull.Items.Add("Quarterly")
        cmbFreqPartFull.Items.Add("6 Monthly")
        cmbFreqPartFull.Items.Add("Annually")
        cmbFreqPartFull.SelectedIndex = 0

        cmbFreqPartPart.Items.Add("Weekly")
        cmbFreqPartPart.Items.Add("Fortnightly")
        cmbFreqPartPart.Items.Add("Monthly")
        cmbFreqPartPart.Items.Add("Quarterly")
        cmbFreqPartPart.Items.Add("6 Monthly")
        cmbFreqPartPart.Items.Add("Annually")
        ' The self and partner income boxes are split into full, part and over entries, and each
        ' of the six is filled and defaulted independently.
        cmbFreqPartPart.SelectedIndex = 0

        cmbFreqPartOver.Items.Add("Weekly")
        cmbFreqPartOver.Items.Add("Fortnightly")
        cmbFreqPartOver.Items.Add("Monthly")
        cmbFreqPartOver.Items.Add("Quarterly")
        cmbFreqPartOver.Items.Add("6 Monthly")
        cmbFreqPartOver.Items.Add("Annually")
        cmbFreqPartOver.SelectedIndex = 0

        'Put data in grids on each form or summary box
        PrepChildTabForm()
        ' The Prep calls begin only after every combo box has its items and a selection, so none
        ' of them meets an empty period box.
        PrepCarTabForm()
        PrepEntertainmentTabForm()
        PrepPersonalTabForm()
        PrepFinancialTabForm()
        PrepHomeTabForm()
        PrephealthTabForm()
        PrepFoodTabForm()
        PrepOtherTabForm()
        PrepIncomeTabForm()
        ' PrepSummeryTab is called after all the category and income Prep calls have returned.
        PrepSummeryTab()
        ' CheckEvaluationVersion runs while the Status window is still open and before the
        ' database flags are read.
        CheckEvaluationVersion()
        ' The Status window is closed here, before the flag test below, so it is already gone if
        ' the database error box appears. An exception in any earlier call skips this line and
        ' leaves the window open.
        StartUp.Close()

        'now check if anything went wrong during initialization
        If childDB Or carDB Or entertainmentDB Or homeDB Or _
        healthDB Or foodDB Or otherDB Or incomeDB Or persDB Or finDB Then
            ' This message appears when any of the ten flags in the condition above is True. Or on
            ' Boolean values evaluates every operand. After the box is dismissed, End stops the
            ' process at once, and no closing events of the main form run.
            MsgBox("A connection to the database could not be made, the application cannot load.", MsgBoxStyle.Critical, "Basic Budget - Database error")
            End
        End If
    End Sub

#End Region

End Class
