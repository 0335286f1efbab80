' These are the click handlers for the budget form's buttons. Two save handlers read a tab's
' amounts, periods, subtotals and custom names and convert the numbers with CDec. They pass
' everything in one call to a new DataAccesslayer object, then reset that tab and refresh the
' summary tab. The combine handler adds self and partner income subtotals for each kind of work
' and sums the three results into an annual total. Other handlers minimize to the tray, show the
' about dialog modally, or reset a single tab through its Prep method. The handlers share state
' through the form's controls, reading their text and writing results back.
Imports System.Windows
Imports DataAccessLayer

Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region "Form Varia"

#End Region

#Region "Entertainment Tab"

    ''' <summary>
    ''' Reads every entertainment amount, period and subtotal from the tab and saves them as one
    ''' record. CDec raises an exception for blank or non-numeric text; these reads run inside
    ''' the Try, and that exception gets its own message rather than the database-error message.
    ''' Subtotal labels are parsed with the current culture, so text like "1,234.50" converts
    ''' back to 1234.50.
    ''' </summary>
    Private Sub btnSaveEnterData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveEnterData.Click

        ' The InvalidCastException catch must come before the general Exception catch, or the
        ' general one would also take the conversion failure.
        Try
        ' Save entertainment tab data - Values
        Dim dblRBAmount As Decimal = CDec(Me.txtRestaurantsBarsValue.Text)
        Dim dblCTAmount As Decimal = CDec(Me.txtConcertsTheatersValue.Text)
        Dim dblMVAmount As Decimal = CDec(Me.txtMoviesVideosValue.Text)
        Dim dblCDsDVDsAmount As Decimal = CDec(Me.txtCDsDVDsValues.Text)
        Dim dblSFAmount As Decimal = CDec(Me.txtSportsFitnessValues.Text)

        Dim dblCHAmount As Decimal = CDec(Me.txtClubsHobbiesValues.Text)
        Dim dblEnterCusOneValue As Decimal = CDec(Me.txtEnterCusOneValue.Text)
        Dim dblEnterCusTwoValue As Decimal = CDec(Me.txtEnterCusTwoValue.Text)

        ' Save entertainment tab data - Per
        Dim strRestBarsPer As String = Me.cboRestaurantsBarsPP.Text
        Dim strConcTheatPer As String = Me.cboConcertsTheatersPP.Text
        Dim strMoviesVideoPer As String = Me.cboMoviesVideosPP.Text
        Dim strCDsDVDsPer As String = Me.cboCDsDVDsPP.Text
        Dim strSportsFitnessPer As String = Me.cboSportsFitnessPP.Text
        Dim strClubsHobbiesPer As String = Me.cboClubsHobbiesPP.Text
        Dim strEnterCusOnePer As String = Me.cboEnterCusOnePP.Text
        Dim strEnterCusTwoPer As String = Me.cboEnterCusTwoPP.Text

        'Save entertainment tab subtotal data
        Dim DblRBASub As Decimal = CDec(Me.lblRestaurantsBarsSubTotal.Text)
        Dim DblCTSub As Decimal = CDec(Me.lblConcertsTheatersSubTotal.Text)
        Dim DblMVSub As Decimal = CDec(Me.lblMoviesVideosSubTotal.Text)
        Dim DblCDvsDVDsSub As Decimal = CDec(Me.lblCDsDVDsSubTotal.Text)
        Dim DblSFSub As Decimal = CDec(Me.lblSportsFitnessSubTotal.Text)
        Dim DblCHSub As Decimal = CDec(Me.lblClubsHobbiesSubTotal.Text)
        Dim DblEnterCusOneSub As Decimal = CDec(Me.lblEnterCusOneSubTotal.Text)
        Dim DblEnterCusTwoSub As Decimal = CDec(Me.lblEnterCusTwoSubTotal.Text)

        'Save entertainment tab custom names
        Dim strCustomOneName As String = Me.txtEnterCusOneName.Text
        Dim strCustomTwoName As String = Me.txtEnterCusTwoName.Text


        ' Only an exactly empty name is replaced; a name made of spaces is saved as typed.
        If strCustomOneName = "" Then
            strCustomOneName = "No data"

        End If

        If strCustomTwoName = "" Then
            strCustomTwoName = "No data"
        End If

            ' Save entertainment budget data
            Dim dalEnterData As New DataAccessLayer.DataAccesslayer
            ' The arguments are eight amounts, eight periods, eight subtotals, then the two names.
            ' Amounts and subtotals are all Decimal and periods and names all String, so two
            ' swapped arguments of the same kind would still compile and store values under the
            ' wrong category.
            dalEnterData.saveEnterData(dblRBAmount, dblCTAmount, dblMVAmount, dblCDsDVDsAmount, dblSFAmount, dblCHAmount, dblEnterCusOneValue, dblEnterCusTwoValue, strRestBarsPer, strConcTheatPer, strMoviesVideoPer, strCDsDVDsPer, strSportsFitnessPer, strClubsHobbiesPer, strEnterCusOnePer, strEnterCusTwoPer, DblRBASub, DblCTSub, DblMVSub, DblCDvsDVDsSub, DblSFSub, DblCHSub, DblEnterCusOneSub, DblEnterCusTwoSub, strCustomOneName, strCustomTwoName)
        Catch ex As InvalidCastException
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Exit Sub skips the success message, the tab reset and the summary refresh, so the
            ' user's entries stay on screen for correction.
            Exit Sub
        Catch ex As Exception
            ' Any other failure, including one raised inside saveEnterData, lands here.
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try

        'Return feed back message to the user.
        MsgBox("Entertainment budget data successfully captured", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Basic Budget")

        'Reset the contents of the form.
        PrepEntertainmentTabForm()

        ' Update the summery tab.
        PrepSummeryTab()

    End Sub

#End Region

#Region " Personal Tab "

    ''' <summary>
    ''' Reads the personal-care amounts, periods and subtotals for self, partner and two custom
    ''' rows and saves them with the capture date. As on the entertainment tab, every text box
    ''' and subtotal label should hold numeric text before Save is pressed; blank or non-numeric
    ''' text is reported with a message instead of being saved.
    ''' </summary>
    Private Sub btnSavePersonalData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePersonalData.Click

        ' Same order as the entertainment save: every read happens first, then a single database
        ' call, all inside the Try.
        Try
        ' Save personal tab data - Values
        Dim dblSelfClothingShoesValue As Decimal = CDec(Me.txtSelfClothingShoes.Text)
        Dim dblSelfHairCareValue As Decimal = CDec(Me.txtSelfHairCare.Text)
        Dim dblSelfToiletriesValue As Decimal = CDec(Me.txtSelfToiletries.Text)

        Dim dblPartClothingShoesValue As Decimal = CDec(Me.txtPartnerClothingShoes.Text)
        Dim dblPartHairCareValue As Decimal = CDec(Me.txtPartnerHairCare.Text)
        Dim dblPartToiletriesValue As Decimal = CDec(Me.txtPartnerToiletriesCosmetics.Text)

        Dim dblCustomOneValue As Decimal = CDec(Me.txtCustomOneValuePers.Text)
        Dim dblCustomTwoValue As Decimal = CDec(Me.txtCustomTwoValuePers.Text)

        ' Save personal tab data - Per
        Dim strSelfClothingShoesPer As String = Me.cboSelfClothingShoes.Text
        Dim strSelfHairCarePer As String = Me.cboSelfHairCare.Text
        Dim strSelfToiletriesPer As String = Me.cboSelfToiletries.Text

        Dim strPartClothingShoesPer As String = Me.cboPartnerClothingShoes.Text
        Dim strPartHairCarePer As String = Me.cboPartnerHairCare.Text
        Dim strPartToiletriesPer As String = Me.cboPartnerToiletriesCosmetics.Text

        Dim strCustomOnePer As String = Me.cboCustomePPOnePers.Text
        Dim strCustomTwoPer As String = Me.cboCustomePPTwoPers.Text

        ' Save the personal tab subtotal data
        Dim dblSelfClothingShoesSpent As Decimal = CDec(lblSelfClothingShoes.Text)
        Dim dblSelfHairCareSpent As Decimal = CDec(lblSelfHairCar.Text)
        Dim dblSelfToiletriesSpent As Decimal = CDec(lblSelfToiletrie.Text)

        Dim dblPartClothingShoesSpent As Decimal = CDec(lblPartnerClothingShoe.Text)
        Dim dblPartHairCareSpent As Decimal = CDec(lblPartnerHairCar.Text)
        Dim dblPartToiletriesSpent As Decimal = CDec(lblPartnerToiletriesCosmetic.Text)

        Dim dblCustomOneSpent As Decimal = CDec(lblCustomSubOnePers.Text)
        Dim dblCustomTwoSpent As Decimal = CDec(lblCustomSubTwoPers.Text)

        ' Save personal tab's custom names.
        Dim strCustomNameOne As String = Me.txtCustomNameOnePers.Text
        Dim strCustomNameTwo As String = Me.txtCustomNameTwoPers.Text

        If strCustomNameOne = "" Then
            strCustomNameOne = "No data"
        End If

        If strCustomNameTwo = "" Then
            strCustomNameTwo = "No data"
        End If

        ' The capture date is passed as the label's raw text, not parsed, so savePersonalData
        ' receives exactly what the label displays as its final argument.
        Dim ucd As String = Me.lblPersonalCaptureDte.Text

        ' Write the personal tab data to the database.
            Dim dalPerData As New DataAccessLayer.DataAccesslayer
            ' The arguments are eight values, eight periods, eight spent amounts, the two names,
            ' then the date. The order must match savePersonalData's parameters.
            dalPerData.savePersonalData(dblSelfClothingShoesValue, dblSelfHairCareValue, dblSelfToiletriesValue, dblPartClothingShoesValue, dblPartHairCareValue, dblPartToiletriesValue, dblCustomOneValue, dblCustomTwoValue, strSelfClothingShoesPer, strSelfHairCarePer, strSelfToiletriesPer, strPartClothingShoesPer, strPartHairCarePer, strPartToiletriesPer, strCustomOnePer, strCustomTwoPer, dblSelfClothingShoesSpent, dblSelfHairCareSpent, dblSelfToiletriesSpent, dblPartClothingShoesSpent, dblPartHairCareSpent, dblPartToiletriesSpent, dblCustomOneSpent, dblCustomTwoSpent, strCustomNameOne, strCustomNameTwo, ucd)
        Catch ex As InvalidCastException
            MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Leaving here keeps the entered data on the tab and skips the reset and summary
            ' refresh.
            Exit Sub
        Catch ex As Exception
            MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
            Exit Sub
        End Try

        'Return feed back message to the user.
        MsgBox("Personal budget data successfully captured", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Basic Budget")

        'Reset the contents of the form.
        PrepPersonalTabForm()

        ' This runs only after a successful save, since both catch blocks exit earlier.
        PrepSummeryTab()

    End Sub

#End Region

#Region "Tray icon "

    Private Sub btnTaskBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaskBar.Click

        ' Minimizing, hiding from the taskbar and showing the tray icon together leave the tray
        ' icon as the visible entry point to the window.
        Me.WindowState = FormWindowState.Minimized
        Shown = False
        Me.ShowInTaskbar = False
        Me.TrayIcon.Visible = True
    End Sub
#End Region

#Region "About button"

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click

        ' ShowDialog blocks until the about form closes. A form shown modally is not disposed when
        ' closed, so the Dispose call afterwards releases it. KeyPreview lets the about form
        ' receive key presses before its controls do.
        Dim aboutform As New Form2
        With aboutform
            .Activate()
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            .MaximizeBox = False
            .MinimizeBox = False
            .BringToFront()
            .KeyPreview = True
            .ShowDialog()
            .Dispose()

        End With

    End Sub

#End Region

#Region "Combine button"

    Private Sub btnCombine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCombine.Click

        ' These totals are Decimal despite the dbl prefix, so cent amounts add without binary
        ' rounding error.
        Dim dblOverTimeSubTotal, dblPartTimeSubTotal, dblFullTimeSubTotal, dblCombinedTotal As Decimal

        'Self full time
        Dim strfulltimeSelfSub As String = Me.lblFulltimeSelfSub.Text
        ' Each income subtotal label must hold numeric text when Combine is pressed. CDec raises
        ' InvalidCastException on anything else, such as an empty label.
        Dim dblfulltimeSelfSub As Decimal = CDec(strfulltimeSelfSub)
        'Partner full time
        Dim strfulltimePartSub As String = Me.lblFulltimePartSub.Text
        Dim dblfulltimePartSub As Decimal = CDec(strfulltimePartSub)

        dblFullTimeSubTotal = dblfulltimeSelfSub + dblfulltimePartSub
        ' The "#,###.00" pattern groups thousands and keeps two decimals: 1200 + 800.5 = 2000.5
        ' shows as "2,000.50". Because no integer digit is forced, a zero total shows as ".00".
        Me.lblCombinedFullTimeSub.Text = Format(dblFullTimeSubTotal, "#,###.00").ToString

        'Part Time
        'Self part time
        Dim strPartTimeSub As String = Me.lblParttimeSelfSub.Text
        Dim dblPartTimeSub As Decimal = CDec(strPartTimeSub)
        'Partner part time
        Dim strPartTimePartSub As String = Me.lblParttimePartSub.Text
        Dim dblPartTimePartSub As Decimal = CDec(strPartTimePartSub)

        dblPartTimeSubTotal = dblPartTimeSub + dblPartTimePartSub
        ' Part-time self and partner subtotals are combined the same way as full time. For
        ' example, 450 + 0 shows as "450.00".
        Me.lblCombinedPartTimeSub.Text = Format(dblPartTimeSubTotal, "#,###.00").ToString

        'Over Time
        'Self over time
        Dim strOverTimeSub As String = Me.lblOvertimeSelfSub.Text
        Dim dblOverTimeSub As Decimal = CDec(strOverTimeSub)

        'Partner Over time
        Dim strOverTimePartSub As String = Me.lblOvertimePartSub.Text
        Dim dblOverTimePartSub As Decimal = CDec(strOverTimePartSub)

        dblOverTimeSubTotal = dblOverTimeSub + dblOverTimePartSub
        ' Overtime follows the same pattern; each combined label is written before the next kind
        ' is read.
        Me.lblCombinedOverTimeSub.Text = Format(dblOverTimeSubTotal, "#,###.00").ToString


        ' The annual total adds the unformatted Decimal subtotals, not the label text. For
        ' example, 2000.50 + 450 + 0 = 2450.50, shown as "2,450.50".
        dblCombinedTotal = dblFullTimeSubTotal + dblPartTimeSubTotal + dblOverTimeSubTotal
        Me.lblAnnualIncomeTotal.Text = Format(dblCombinedTotal, "#,###.00").ToString

    End Sub
#End Region

#Region " Reset button "

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ' The placeholders are written after PrepIncomeTabForm, so they are what the combined
        ' labels show afterward, whatever that method set. Combine must be pressed again to fill
        ' them.
        PrepIncomeTabForm()
        Me.lblCombinedFullTimeSub.Text = "Recalculate"
        Me.lblCombinedPartTimeSub.Text = "Recalculate"
        Me.lblCombinedOverTimeSub.Text = "Recalculate"
        Me.lblAnnualIncomeTotal.Text = ""

    End Sub
#End Region

#Region " Individual calculation reset buttons "
    'Children
    Private Sub btnResetChild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetChild.Click

        ' Each individual reset only calls its tab's Prep method. Unlike a save, it does not call
        ' PrepSummeryTab, so the summary tab is left as it was.
        PrepChildTabForm()

    End Sub

    'Food
    Private Sub btnResetFoodForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetFoodForm.Click

        PrepFoodTabForm()

    End Sub

    'Health
    Private Sub btnResetHealthForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetHealthForm.Click

        PrephealthTabForm()

    End Sub

    'Personal
    Private Sub btnResetPersonalForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPersonalForm.Click

        PrepPersonalTabForm()

    End Sub

    'Transport
    Private Sub btnResetTransportForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetTransportForm.Click

        PrepCarTabForm()

    End Sub
    'Entertainment
    Private Sub btnResetEntForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetEntForm.Click

        PrepEntertainmentTabForm()

    End Sub

    'Financial
    Private Sub btnResetFinForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetFinForm.Click

        PrepFinancialTabForm()

    End Sub

    'Home
    Private Sub btnResetHomeForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetHomeForm.Click

        PrepHomeTabForm()

    End Sub

    'Other
    Private Sub btnResetOtherForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetOtherForm.Click

        PrepOtherTabForm()

    End Sub

#End Region

End Class
