' Loads the saved income figures into the income tab, sends the window to the tray icon and back,
' closes the program, and recalculates the children's clothing and child care subtotals.
' PrepIncomeTabForm reads one Hashtable from the data-access layer, keyed by field name. It writes
' the amounts into text boxes and labels, then turns each stored pay-period name into a combo
' index. Minimizing and restoring share a form-level Shown flag between the restore handler and
' SizeChanged. Each converter checks the entered text, converts it with CDec, multiplies it by the
' form-level factor for the selected period and writes the formatted result; each amount has one
' handler for edits and one for period changes, which compute the same thing.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Tab prep code "

    ''' <summary>
    ''' Returns True once the tab is filled, even when the data layer returns an empty table. On any
    ''' exception it shows an error, sets incomeDB and leaves early, so the function returns the
    ''' Boolean default, False.
    ''' </summary>
    Public Function PrepIncomeTabForm() As Boolean
#Region " PrepIncomeForm "
        ' The pay-period strings are declared outside the Try so the combo mapping after
        ' VoidSection can read them. When the jump to VoidSection skips their assignments, they
        ' stay Nothing.
        Dim PartInFullPayPeriod As String
        Dim SelfInFullPayPeriod As String
        Dim SelfInOvertimePayPeriod As String
        Dim PartInOvertimePayPeriod As String
        Dim SelfInParttimePayPeriod As String
        Dim PartInParttimePayPeriod As String
        Try
            Dim SelfInFullSub As Object
            Dim PartInFullValue As Object
            Dim PartInFullSub As Object
            Dim SelfInParttimeValue As Object
            Dim SelfInParttimeSub As Object
            Dim PartInParttimeValue As Object
            Dim PartInParttimeSub As Object
            Dim SelfInOvertimeValue As Object
            Dim SelfInOvertimeSub As Object
            Dim PartInOvertimeValue As Object
            Dim PartInOvertimeSub As Object
            Dim CombinedFT As Object
            Dim CombinedPT As Object
            Dim CombinedOT As Object
            Dim AIT As Object
            Dim DateField As Object
            Dim SelfInFulltimeValue As Object
            Dim _DataAccesslayer As New DataAccessLayer.DataAccesslayer
            ' One Hashtable holds every saved income field, keyed by name. Reading a key the table
            ' lacks returns Nothing rather than throwing.
            Dim Items As Hashtable = _DataAccesslayer.populateIncomeDataTab
            ' With no saved data, all text and label filling is skipped and the pay periods stay
            ' Nothing. Visual Basic treats Nothing as equal to an empty string, so each combo
            ' below falls to index 0.
            If Items.Count = 0 Then GoTo VoidSection
            SelfInFulltimeValue = Items("IncomeNetSalaryOrWagesFullSelfValue")
            SelfInFullPayPeriod = Items("IncomeNetSalaryOrWagesFullSelfPayPeriod")
            SelfInFullSub = Items("IncomeNetSalaryOrWagesFullSelfSubTotal")
            PartInFullValue = Items("IncomeNetSalaryOrWagesFullPartnerValue")
            PartInFullPayPeriod = Items("IncomeNetSalaryOrWagesFullPartnerPayPeriod")
            PartInFullSub = Items("IncomeNetSalaryOrWagesFullPartnerSubTotal")
            SelfInParttimeSub = Items("IncomeNetSalaryOrWagesPartSelfSubTotal")
            SelfInParttimePayPeriod = Items("IncomeNetSalaryOrWagesPartSelfPayPeriod")
            SelfInParttimeValue = Items("IncomeNetSalaryOrWagesPartSelfValue")
            PartInParttimeValue = Items("IncomeNetSalaryOrWagesPartPartnerValue")
            PartInParttimePayPeriod = Items("IncomeNetSalaryOrWagesPartPartnerPayPeriod")
            PartInParttimeSub = Items("IncomeNetSalaryOrWagesPartPartnerSubTotal")
            SelfInOvertimeValue = Items("IncomeNetSalaryOrWagesOvertimeSelfValue")
            SelfInOvertimePayPeriod = Items("IncomeNetSalaryOrWagesOvertimeSelfPayPeriod")
            SelfInOvertimeSub = Items("IncomeNetSalaryOrWagesOvertimeSelfSubTotal")
            PartInOvertimeValue = Items("IncomeNetSalaryOrWagesOvertimePartnerValue")
            PartInOvertimePayPeriod = Items("IncomeNetSalaryOrWagesOvertimePartnerPayPeriod")
            PartInOvertimeSub = Items("IncomeNetSalaryOrWagesOvertimePartnerSubTotal")
            CombinedFT = Items("CombinedFullTimeSub")
            CombinedPT = Items("CombinedPartTimeSub")
            CombinedOT = Items("CombinedOverTimeSub")
            AIT = Items("AnnualIncomeTotal")
            DateField = Items("IncomeDate")
            'Set the total fields
            txtSelfInFullValue.Text = Format(SelfInFulltimeValue, "#,###.00")
            txtSelfInParttimeValue.Text = Format(SelfInParttimeValue, "#,###.00")
            txtSelfInOvertimeValue.Text = Format(SelfInOvertimeValue, "#,###.00")
            txtPartInFullValue.Text = Format(PartInFullValue, "#,###.00")
            txtPartInParttimeValue.Text = Format(PartInParttimeValue, "#,###.00")
            txtPartInOvertimeValue.Text = Format(PartInOvertimeValue, "#,###.00")
            'Set the subtotal fields
            lblFulltimeSelfSub.Text = Format(SelfInFullSub, "#,###.00")
            lblParttimeSelfSub.Text = Format(SelfInParttimeSub, "#,###.00")
            lblOvertimeSelfSub.Text = Format(SelfInOvertimeSub, "#,###.00")
            lblFulltimePartSub.Text = Format(PartInFullSub, "#,###.00")
            lblParttimePartSub.Text = Format(PartInParttimeSub, "#,###.00")
            lblOvertimePartSub.Text = Format(PartInOvertimeSub, "#,###.00")
            ' The capture date is joined to the caption as it is stored, without any date
            ' formatting.
            lblIncomeCaptureDate.Text = "Last capture date " & DateField & ""
            lblLastCombinedFullTimeSub.Text = Format(CombinedFT, "#,###.00")
            lblLastCombinedPartTimeSub.Text = Format(CombinedPT, "#,###.00")
            lblLastCombinedOverTimeSub.Text = Format(CombinedOT, "#,###.00")
            lblLastAnnualIncomeTotal.Text = Format(AIT, "#,###.00")
        Catch ex As Exception
            ' Any failure while loading, including inside the data layer, lands here. incomeDB is
            ' set to True and Exit Function skips the combo mapping, so those combos keep whatever
            ' selection they had.
            MsgBox("An error has occurred while trying to load the data for the income tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            incomeDB = True
            Exit Function
        End Try
' Reached both after a normal load and through the GoTo on empty data. Indexes 0 to 5 are tied
' here to Weekly, Fortnightly, Monthly, Quarterly, 6 Monthly and Annually, so each combo's items
' must stay in that order.
VoidSection:
        ' A stored period that matches none of the six names and is not empty leaves this combo's
        ' selection unchanged; Nothing takes the empty-string branch and selects index 0.
        If SelfInFullPayPeriod = "Weekly" Then
            cmbFreqSelfFull.SelectedIndex = 0
        ElseIf SelfInFullPayPeriod = "Fortnightly" Then
            cmbFreqSelfFull.SelectedIndex = 1
        ElseIf SelfInFullPayPeriod = "Monthly" Then
            cmbFreqSelfFull.SelectedIndex = 2
        ElseIf SelfInFullPayPeriod = "Quarterly" Then
            cmbFreqSelfFull.SelectedIndex = 3
        ElseIf SelfInFullPayPeriod = "6 Monthly" Then
            cmbFreqSelfFull.SelectedIndex = 4
        ElseIf SelfInFullPayPeriod = "Annually" Then
            cmbFreqSelfFull.SelectedIndex = 5
        ElseIf SelfInFullPayPeriod = "" Then
            cmbFreqSelfFull.SelectedIndex = 0
        End If
        If SelfInParttimePayPeriod = "Weekly" Then
            cmbFreqSelfPart.SelectedIndex = 0
        ElseIf SelfInParttimePayPeriod = "Fortnightly" Then
            cmbFreqSelfPart.SelectedIndex = 1
        ElseIf SelfInParttimePayPeriod = "Monthly" Then
            cmbFreqSelfPart.SelectedIndex = 2
        ElseIf SelfInParttimePayPeriod = "Quarterly" Then
            cmbFreqSelfPart.SelectedIndex = 3
        ElseIf SelfInParttimePayPeriod = "6 Monthly" Then
            cmbFreqSelfPart.SelectedIndex = 4
        ElseIf SelfInParttimePayPeriod = "Annually" Then
            cmbFreqSelfPart.SelectedIndex = 5
        ElseIf SelfInParttimePayPeriod = "" Then
            cmbFreqSelfPart.SelectedIndex = 0
        End If
        If SelfInOvertimePayPeriod = "Weekly" Then
            cmbFreqSelfOver.SelectedIndex = 0
        ElseIf SelfInOvertimePayPeriod = "Fortnightly" Then
            cmbFreqSelfOver.SelectedIndex = 1
        ElseIf SelfInOvertimePayPeriod = "Monthly" Then
            cmbFreqSelfOver.SelectedIndex = 2
        ElseIf SelfInOvertimePayPeriod = "Quarterly" Then
            cmbFreqSelfOver.SelectedIndex = 3
        ElseIf SelfInOvertimePayPeriod = "6 Monthly" Then
            cmbFreqSelfOver.SelectedIndex = 4
        ElseIf SelfInOvertimePayPeriod = "Annually" Then
            cmbFreqSelfOver.SelectedIndex = 5
        ElseIf SelfInOvertimePayPeriod = "" Then
            cmbFreqSelfOver.SelectedIndex = 0
        End If
        ' The partner combos use the same name-to-index mapping as the self combos, so any change
        ' to the period list must be made in all six blocks.
        If PartInFullPayPeriod = "Weekly" Then
            cmbFreqPartFull.SelectedIndex = 0
        ElseIf PartInFullPayPeriod = "Fortnightly" Then
            cmbFreqPartFull.SelectedIndex = 1
        ElseIf PartInFullPayPeriod = "Monthly" Then
            cmbFreqPartFull.SelectedIndex = 2
        ElseIf PartInFullPayPeriod = "Quarterly" Then
            cmbFreqPartFull.SelectedIndex = 3
        ElseIf PartInFullPayPeriod = "6 Monthly" Then
            cmbFreqPartFull.SelectedIndex = 4
        ElseIf PartInFullPayPeriod = "Annually" Then
            cmbFreqPartFull.SelectedIndex = 5
        ElseIf PartInFullPayPeriod = "" Then
            cmbFreqPartFull.SelectedIndex = 0
        End If
        If PartInParttimePayPeriod = "Weekly" Then
            cmbFreqPartPart.SelectedIndex = 0
        ElseIf PartInParttimePayPeriod = "Fortnightly" Then
            cmbFreqPartPart.SelectedIndex = 1
        ElseIf PartInParttimePayPeriod = "Monthly" Then
            cmbFreqPartPart.SelectedIndex = 2
        ElseIf PartInParttimePayPeriod = "Quarterly" Then
            cmbFreqPartPart.SelectedIndex = 3
        ElseIf PartInParttimePayPeriod = "6 Monthly" Then
            cmbFreqPartPart.SelectedIndex = 4
        ElseIf PartInParttimePayPeriod = "Annually" Then
            cmbFreqPartPart.SelectedIndex = 5
        ElseIf PartInParttimePayPeriod = "" Then
            cmbFreqPartPart.SelectedIndex = 0
        End If
        If PartInOvertimePayPeriod = "Weekly" Then
            cmbFreqPartOver.SelectedIndex = 0
        ElseIf PartInOvertimePayPeriod = "Fortnightly" Then
            cmbFreqPartOver.SelectedIndex = 1
        ElseIf PartInOvertimePayPeriod = "Monthly" Then
            cmbFreqPartOver.SelectedIndex = 2
        ElseIf PartInOvertimePayPeriod = "Quarterly" Then
            cmbFreqPartOver.SelectedIndex = 3
        ElseIf PartInOvertimePayPeriod = "6 Monthly" Then
            cmbFreqPartOver.SelectedIndex = 4
        ElseIf PartInOvertimePayPeriod = "Annually" Then
            cmbFreqPartOver.SelectedIndex = 5
        ElseIf PartInOvertimePayPeriod = "" Then
            cmbFreqPartOver.SelectedIndex = 0
        End If
#End Region
        ' Reached only on the successful path, which includes the jump taken for empty data.
        Return True
    End Function

#End Region

#Region " Shut down form code "
    '*******************************SHUTDOWN FORM*******************************
    Private Sub MenuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpen.Click, TrayIcon.DoubleClick
        ' Handles both the tray menu's Open item and a double-click on the tray icon. Setting
        ' Shown back to True lets the next minimize send the window to the tray again.
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Shown = True
        TrayIcon.Visible = False
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        ' The tray icon is hidden first so it does not stay in the notification area after the
        ' process stops. End then terminates the application straight after Close.
        TrayIcon.Visible = False
        Me.Close()
        End
    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The Shown flag makes this run once per minimize. SizeChanged can fire more than once,
        ' and after the flag is cleared later events do nothing until MenuOpen_Click sets it
        ' again.
        If Me.Shown And Me.WindowState = FormWindowState.Minimized Then
            Me.Shown = False
            Me.ShowInTaskbar = False
            TrayIcon.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' End terminates the process immediately, without calling Close or hiding the tray icon first.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub

#End Region

#Region " Clothing grant converter "
    ''' <summary>
    ''' Recomputes the clothing subtotal when the pay period changes. Here an empty amount is
    ''' quietly replaced by 0, while the KeyUp handler also shows a warning.
    ''' </summary>
    Private Sub cboPPClothing_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPPClothing.SelectedIndexChanged
        If txtChildrenClothingValue.Text = "" Then
            txtChildrenClothingValue.Text = "0"
        End If
        ' IsNumeric rejects text that CDec could not parse. Text it accepts but that exceeds
        ' Decimal's range, or a product that does, raises OverflowException, which is the only
        ' exception caught below.
        If IsNumeric(txtChildrenClothingValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenClothingValue.Focus()
            Exit Sub
        End If
        Dim Value As Decimal
        Try
        Value = CDec(txtChildrenClothingValue.Text)
        ' The subtotal is the entered amount times the form-level factor for the chosen period;
        ' for example, 20 with Weekly selected gives 20 * Weekly. Period text that matches none of
        ' the six names leaves the label as it was.
        If cboPPClothing.Text = "Weekly" Then
            Dim Val1 As Decimal
            Val1 = Value * Weekly
            lblSubTotalsClothing.Text = Format(Val1, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Fortnightly" Then
            Dim Val2 As Decimal
            Val2 = Value * Fortnightly
            lblSubTotalsClothing.Text = Format(Val2, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Monthly" Then
            Dim Val3 As Decimal
            Val3 = Value * Monthly
            lblSubTotalsClothing.Text = Format(Val3, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Quarterly" Then
            Dim Val4 As Decimal
            Val4 = Value * Quarterly
            lblSubTotalsClothing.Text = Format(Val4, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "6 Monthly" Then
            Dim Val5 As Decimal
            Val5 = Value * SixMonthly
            lblSubTotalsClothing.Text = Format(Val5, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Annually" Then
            Dim Val6 As Decimal
            Val6 = Value * Annually
            lblSubTotalsClothing.Text = Format(Val6, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenClothingValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each key release, so the subtotal follows typing. An emptied box is reset to 0 with
    ''' a warning and the label to 0.00, and SelectAll highlights the 0 so the next keystroke
    ''' replaces it.
    ''' </summary>
    Private Sub txtChildrenClothingValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChildrenClothingValue.KeyUp
        If txtChildrenClothingValue.Text = "" Then
            txtChildrenClothingValue.Text = "0"
            MsgBox("Please supply a value for children's clothing", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblSubTotalsClothing.Text = "0.00"
            txtChildrenClothingValue.Focus()
            txtChildrenClothingValue.SelectAll()
            Exit Sub
        End If
        ' Text such as "12a" stops here with a message, and the subtotal keeps its previous value.
        If IsNumeric(txtChildrenClothingValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenClothingValue.Focus()
            Exit Sub
        End If
        Dim Value As Decimal
        Try
        ' This is the same calculation as in the period handler, and the two must be changed
        ' together or the subtotal will differ depending on which event last ran.
        Value = CDec(txtChildrenClothingValue.Text)
        If cboPPClothing.Text = "Weekly" Then
            Dim Val1 As Decimal
            Val1 = Value * Weekly
            lblSubTotalsClothing.Text = Format(Val1, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Fortnightly" Then
            Dim Val2 As Decimal
            Val2 = Value * Fortnightly
            lblSubTotalsClothing.Text = Format(Val2, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Monthly" Then
            Dim Val3 As Decimal
            Val3 = Value * Monthly
            lblSubTotalsClothing.Text = Format(Val3, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Quarterly" Then
            Dim Val4 As Decimal
            Val4 = Value * Quarterly
            lblSubTotalsClothing.Text = Format(Val4, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "6 Monthly" Then
            Dim Val5 As Decimal
            Val5 = Value * SixMonthly
            lblSubTotalsClothing.Text = Format(Val5, "#,###.00").ToString
        ElseIf cboPPClothing.Text = "Annually" Then
            Dim Val6 As Decimal
            Val6 = Value * Annually
            lblSubTotalsClothing.Text = Format(Val6, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenClothingValue.Focus()
        End Try
    End Sub
#End Region

#Region " Child care grant converter "
    ''' <summary>
    ''' TextChanged also fires when this code assigns 0. That nested call works out the subtotal
    ''' from 0 (formatted as .00) before this call resumes, and the 0.00 written afterwards is what
    ''' the label finally shows.
    ''' </summary>
    Private Sub txtChildrenChildCareValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChildrenChildCareValue.TextChanged
        If txtChildrenChildCareValue.Text = "" Then
            txtChildrenChildCareValue.Text = "0"
            MsgBox("Please supply a value for child care", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblChildrenChildcareSubTotal.Text = "0.00"
            txtChildrenChildCareValue.Focus()
            txtChildrenChildCareValue.SelectAll()
            Exit Sub
        End If
        ' Non-numeric text shows a message and returns focus without touching the subtotal label.
        If IsNumeric(txtChildrenChildCareValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenChildCareValue.Focus()
            Exit Sub
        End If
        Dim Value As Decimal
        Try
        Value = CDec(txtChildrenChildCareValue.Text)
        ' The period factors are the same form-level values the clothing converter uses, so a
        ' change to one of them affects both subtotals.
        If cboPPChildCare.Text = "Weekly" Then
            Dim Val1 As Decimal
            Val1 = Value * Weekly
            lblChildrenChildcareSubTotal.Text = Format(Val1, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Fortnightly" Then
            Dim Val2 As Decimal
            Val2 = Value * Fortnightly
            lblChildrenChildcareSubTotal.Text = Format(Val2, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Monthly" Then
            Dim Val3 As Decimal
            Val3 = Value * Monthly
            lblChildrenChildcareSubTotal.Text = Format(Val3, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Quarterly" Then
            Dim Val4 As Decimal
            Val4 = Value * Quarterly
            lblChildrenChildcareSubTotal.Text = Format(Val4, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "6 Monthly" Then
            Dim Val5 As Decimal
            Val5 = Value * SixMonthly
            lblChildrenChildcareSubTotal.Text = Format(Val5, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Annually" Then
            Dim Val6 As Decimal
            Val6 = Value * Annually
            lblChildrenChildcareSubTotal.Text = Format(Val6, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' Overflow from CDec or from the multiplication leaves the child care label at its
            ' previous value.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenChildCareValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' The period-change handler for child care. Assigning 0 to an empty box here raises
    ''' TextChanged, which computes the subtotal once, and this handler then computes it again for
    ''' the newly selected period.
    ''' </summary>
    Private Sub cboPPChildCare_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPPChildCare.SelectedIndexChanged
        If txtChildrenChildCareValue.Text = "" Then
            txtChildrenChildCareValue.Text = "0"
        End If
        ' Unlike the TextChanged handler, an empty box is filled without a warning, so switching
        ' the period on a blank amount quietly shows the period factor times 0.
        If IsNumeric(txtChildrenChildCareValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenChildCareValue.Focus()
            Exit Sub
        End If
        Dim Value As Decimal
        Try
        ' Only OverflowException is caught, so any other error from CDec or the formatting
        ' propagates out of this event handler.
        Value = CDec(txtChildrenChildCareValue.Text)
        If cboPPChildCare.Text = "Weekly" Then
            Dim Val1 As Decimal
            Val1 = Value * Weekly
            lblChildrenChildcareSubTotal.Text = Format(Val1, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Fortnightly" Then
            Dim Val2 As Decimal
            Val2 = Value * Fortnightly
            lblChildrenChildcareSubTotal.Text = Format(Val2, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Monthly" Then
            Dim Val3 As Decimal
            Val3 = Value * Monthly
            lblChildrenChildcareSubTotal.Text = Format(Val3, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Quarterly" Then
            Dim Val4 As Decimal
            Val4 = Value * Quarterly
            lblChildrenChildcareSubTotal.Text = Format(Val4, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "6 Monthly" Then
            Dim Val5 As Decimal
            Val5 = Value * SixMonthly
            lblChildrenChildcareSubTotal.Text = Format(Val5, "#,###.00").ToString
        ElseIf cboPPChildCare.Text = "Annually" Then
            Dim Val6 As Decimal
            Val6 = Value * Annually
            lblChildrenChildcareSubTotal.Text = Format(Val6, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenChildCareValue.Focus()
        End Try
    End Sub
#End Region


End Class
