' Recalculates per-item subtotals for the transport rows of a budget form (registration,
' insurances, associations, maintenance and petrol/oil), where each row pairs an amount text box
' with a pay-period combo box and a subtotal label. Each KeyUp handler on an amount box, and each
' SelectedIndexChanged handler on the insurances, associations, maintenance and petrol/oil combos,
' runs the same pipeline. That pipeline validates the text, converts it with CDec, multiplies it
' by the form-level factor matching the period text, and writes the "#,###.00" formatted result
' into the row's label. The handlers share no state beyond those controls and the factors Weekly,
' Fortnightly, Monthly, Quarterly, SixMonthly and Annually, so rows can be recomputed in any
' order.
Imports System.Data.SqlClient
Imports Microsoft.Win32.Registry
Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Personal Property"


    ''' <summary>
    ''' Recomputes the registration subtotal on every key release, including arrow and Tab keys, with
    ''' the period in cboRegistrationPP.
    ''' </summary>
    Private Sub txtRegistrationValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRegistrationValue.KeyUp
        ' A blank box is rewritten to "0" before the message, so the field never stays empty. The
        ' label gets the literal "0.00" and the method returns without applying any period factor.
        ' Setting Text from code does not raise KeyUp, so this does not re-enter the handler.
        If txtRegistrationValue.Text = "" Then
            txtRegistrationValue.Text = "0"
            MsgBox("Please supply a value for registration value", vbExclamation, "Basic Budget - Form error")
            lblRegistrationSubTotal.Text = "0.00"
            ' Focus followed by SelectAll highlights the inserted 0, so the next keystroke
            ' replaces it instead of appending; typing 5 yields "5", not "05".
            txtRegistrationValue.Focus()
            txtRegistrationValue.SelectAll()
            Exit Sub
        End If

        ' IsNumeric screens out text before CDec runs, leaving overflow as the conversion failure
        ' the Try below handles. On rejected input the subtotal label keeps whatever it showed
        ' before.
        If IsNumeric(txtRegistrationValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtRegistrationValue.Focus()
            Exit Sub
        End If

        Try
        ' CDec parses with the current culture, so in a culture that groups with commas "1,200"
        ' becomes 1200.
        Dim total As Decimal = CDec(txtRegistrationValue.Text)
        Dim subTotal As Decimal
        ' The combo text is matched against exactly six period names. Any other text, including an
        ' empty selection, takes no branch, so the label keeps its previous subtotal.
        If cboRegistrationPP.Text = "Weekly" Then
            subTotal = total * Weekly
            ' "#,###.00" groups thousands, rounds to two decimals and drops a leading zero: 1234.5
            ' gives "1,234.50", 0.5 gives ".50" and 0 gives ".00". The trailing ToString returns
            ' the same string.
            lblRegistrationSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboRegistrationPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblRegistrationSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboRegistrationPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblRegistrationSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboRegistrationPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblRegistrationSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboRegistrationPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblRegistrationSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboRegistrationPP.Text = "Annually" Then
            subTotal = total * Annually
            lblRegistrationSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' Raised either by CDec when the number exceeds the Decimal range, or by the
            ' multiplication when amount times factor does. The label keeps its old text in both
            ' cases. Only OverflowException is caught, so any other exception propagates out of
            ' the handler.
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtRegistrationValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes from the amount already typed when the insurances period changes, so switching
    ''' period updates the subtotal without any further typing.
    ''' </summary>
    Private Sub cboInsurancesPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInsurancesPP.SelectedIndexChanged
        ' Unlike the KeyUp path, a blank amount becomes "0" silently and processing continues.
        ' With a recognised period the label therefore shows the formatted zero ".00", not the
        ' literal "0.00" the KeyUp handler writes.
        If txtInsurancesValue.Text = "" Then
            txtInsurancesValue.Text = "0"
        End If

        If IsNumeric(txtInsurancesValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            ' Focus goes to the amount box rather than the combo, because the amount is the input
            ' that failed the check.
            txtInsurancesValue.Focus()
            Exit Sub
        End If

        Try
        ' The same culture-aware conversion as the KeyUp handler, so both paths agree on how an
        ' amount string becomes a Decimal.
        Dim total As Decimal = CDec(txtInsurancesValue.Text)
        Dim subTotal As Decimal
        If cboInsurancesPP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Annually" Then
            subTotal = total * Annually
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtInsurancesValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Shares cboInsurancesPP and lblInsurancesSubTotal with the combo handler above. Both must
    ''' keep the same period-to-factor mapping, or the shown subtotal would depend on which control
    ''' changed last.
    ''' </summary>
    Private Sub txtInsurancesValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInsurancesValue.KeyUp
        ' Fires on every key release, including arrows and Tab. Clearing the box with Backspace
        ' therefore immediately triggers the message and the reset to "0".
        If txtInsurancesValue.Text = "" Then
            txtInsurancesValue.Text = "0"
            MsgBox("Please supply a value for insurance value", vbExclamation, "Basic Budget - Form error")
            lblInsurancesSubTotal.Text = "0.00"
            txtInsurancesValue.Focus()
            ' Selecting the reinserted 0 lets the user type over it straight away.
            txtInsurancesValue.SelectAll()
            Exit Sub
        End If

        ' A partial entry such as "-" or "." fails IsNumeric while it is being typed, so the
        ' message can appear mid-entry before the number is complete.
        If IsNumeric(txtInsurancesValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtInsurancesValue.Focus()
            Exit Sub
        End If

        Try
        Dim total As Decimal = CDec(txtInsurancesValue.Text)
        Dim subTotal As Decimal
        If cboInsurancesPP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboInsurancesPP.Text = "Annually" Then
            subTotal = total * Annually
            lblInsurancesSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtInsurancesValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Associations counterpart of the insurances period handler: re-derives
    ''' lblAssociationsSubTotal from txtAssociationsValue whenever the selected period changes.
    ''' </summary>
    Private Sub cboAssociationsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAssociationsPP.SelectedIndexChanged
        ' A blank amount is treated as zero without a prompt; the prompt belongs only to the KeyUp
        ' handler.
        If txtAssociationsValue.Text = "" Then
            txtAssociationsValue.Text = "0"
        End If

        If IsNumeric(txtAssociationsValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtAssociationsValue.Focus()
            Exit Sub
        End If

        Try
        ' Reaching this line means IsNumeric accepted the text, so CDec is expected to fail only
        ' by overflow, which the Catch below handles.
        Dim total As Decimal = CDec(txtAssociationsValue.Text)
        Dim subTotal As Decimal
        ' The factor is chosen by the visible combo text, not by SelectedIndex, so reordering the
        ' combo items does not change the result as long as the names stay the same.
        If cboAssociationsPP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Annually" Then
            subTotal = total * Annually
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtAssociationsValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Keeps lblAssociationsSubTotal in step with each key release in the associations amount box,
    ''' using the period currently in cboAssociationsPP.
    ''' </summary>
    Private Sub txtAssociationsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAssociationsValue.KeyUp
        If txtAssociationsValue.Text = "" Then
            txtAssociationsValue.Text = "0"
            ' The message box takes focus, so the Focus call after it returns the caret to the
            ' amount box.
            MsgBox("Please supply a value for associations value", vbExclamation, "Basic Budget - Form error")
            lblAssociationsSubTotal.Text = "0.00"
            txtAssociationsValue.Focus()
            txtAssociationsValue.SelectAll()
            Exit Sub
        End If

        If IsNumeric(txtAssociationsValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtAssociationsValue.Focus()
            Exit Sub
        End If

        Try
        ' Each call converts the whole current text again, so the subtotal always reflects the
        ' full box contents rather than an accumulated value.
        Dim total As Decimal = CDec(txtAssociationsValue.Text)
        Dim subTotal As Decimal
        If cboAssociationsPP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboAssociationsPP.Text = "Annually" Then
            subTotal = total * Annually
            lblAssociationsSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtAssociationsValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Maintenance period handler, repeating the insurances pipeline against txtMaintenanceValue,
    ''' cboMaintenancePP and lblMaintenanceSubTotal.
    ''' </summary>
    Private Sub cboMaintenancePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMaintenancePP.SelectedIndexChanged
        ' Writing "0" here changes the box text from code without raising KeyUp, so the
        ' empty-value prompt is not shown for a period change.
        If txtMaintenanceValue.Text = "" Then
            txtMaintenanceValue.Text = "0"
        End If

        If IsNumeric(txtMaintenanceValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtMaintenanceValue.Focus()
            Exit Sub
        End If

        ' The Try covers only the conversion and the multiplication. The validation messages above
        ' run before it and exit early.
        Try
        Dim total As Decimal = CDec(txtMaintenanceValue.Text)
        Dim subTotal As Decimal
        If cboMaintenancePP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Annually" Then
            subTotal = total * Annually
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtMaintenanceValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Maintenance amount handler. It mirrors the maintenance period handler, but first prompts and
    ''' resets the label to "0.00" when the box is emptied.
    ''' </summary>
    Private Sub txtMaintenanceValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMaintenanceValue.KeyUp
        If txtMaintenanceValue.Text = "" Then
            txtMaintenanceValue.Text = "0"
            MsgBox("Please supply a value for maintenance value", vbExclamation, "Basic Budget - Form error")
            lblMaintenanceSubTotal.Text = "0.00"
            txtMaintenanceValue.Focus()
            txtMaintenanceValue.SelectAll()
            Exit Sub
        End If

        If IsNumeric(txtMaintenanceValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtMaintenanceValue.Focus()
            Exit Sub
        End If

        Try
        ' A negative entry such as "-20" passes IsNumeric, so the subtotal can be negative and is
        ' formatted with a leading minus sign.
        Dim total As Decimal = CDec(txtMaintenanceValue.Text)
        Dim subTotal As Decimal
        If cboMaintenancePP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboMaintenancePP.Text = "Annually" Then
            subTotal = total * Annually
            lblMaintenanceSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtMaintenanceValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Petrol/oil period handler: recomputes lblPetrolOilSubTotal from txtPetrolOilValue whenever
    ''' cboPetrolOilPP changes selection.
    ''' </summary>
    Private Sub cboPetrolOilPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPetrolOilPP.SelectedIndexChanged
        ' With a recognised period, an empty petrol/oil amount ends up displayed as ".00" through
        ' the formatting below.
        If txtPetrolOilValue.Text = "" Then
            txtPetrolOilValue.Text = "0"
        End If

        If IsNumeric(txtPetrolOilValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtPetrolOilValue.Focus()
            Exit Sub
        End If

        Try
        ' Decimal keeps the entered digits exactly, so an amount like 0.1 is not subject to binary
        ' rounding before multiplication. Only the display format rounds to two places.
        Dim total As Decimal = CDec(txtPetrolOilValue.Text)
        Dim subTotal As Decimal
        If cboPetrolOilPP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Annually" Then
            subTotal = total * Annually
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtPetrolOilValue.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Petrol/oil amount handler and the last row in this group. Its early exits mean
    ''' lblPetrolOilSubTotal is changed only on a blank box or a successful computation with a
    ''' recognised period.
    ''' </summary>
    Private Sub txtPetrolOilValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPetrolOilValue.KeyUp
        If txtPetrolOilValue.Text = "" Then
            txtPetrolOilValue.Text = "0"
            ' Rewriting the box to "0" before the prompt means that closing the message leaves a
            ' valid numeric value, so the next key release computes normally.
            MsgBox("Please supply a value for petrol / oil value", vbExclamation, "Basic Budget - Form error")
            lblPetrolOilSubTotal.Text = "0.00"
            txtPetrolOilValue.Focus()
            txtPetrolOilValue.SelectAll()
            Exit Sub
        End If

        If IsNumeric(txtPetrolOilValue.Text) = False Then
            MsgBox("Please use numbers only", vbCritical, "Basic Budget - General form error")
            txtPetrolOilValue.Focus()
            Exit Sub
        End If

        Try
        ' The amount is read once and reused by whichever branch matches the period, so the factor
        ' is the only thing that differs between branches.
        Dim total As Decimal = CDec(txtPetrolOilValue.Text)
        Dim subTotal As Decimal
        If cboPetrolOilPP.Text = "Weekly" Then
            subTotal = total * Weekly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Fortnightly" Then
            subTotal = total * Fortnightly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Monthly" Then
            subTotal = total * Monthly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Quarterly" Then
            subTotal = total * Quarterly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "6 Monthly" Then
            subTotal = total * SixMonthly
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        ElseIf cboPetrolOilPP.Text = "Annually" Then
            subTotal = total * Annually
            lblPetrolOilSubTotal.Text = Format(subTotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' After an overflow the oversized text stays in the box and focus returns there, so
            ' the user can shorten it. The next key release repeats the check.
            MsgBox("Please enter a smaller value", vbCritical, "Basic Budget - General form error")
            txtPetrolOilValue.Focus()
        End Try
    End Sub

#End Region

End Class
