Imports DataAccessLayer
Imports System.Drawing.Printing
Imports System.IO.Path

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the credit card subtotal on every key release, so the label follows the text as
    ''' it is typed.
    ''' </summary>
    Private Sub txtCreditCardsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCreditCardsValue.KeyUp

        ' Runs on every key release, including arrows, Tab and Shift, so this check can run even
        ' when the text did not change; the release arrives after the box has already applied any
        ' Backspace or Delete that emptied it.
        If txtCreditCardsValue.Text = "" Then
            ' The box is refilled with "0" before the message so it is not left empty, and the
            ' label is set to the literal "0.00".
            txtCreditCardsValue.Text = "0"
            ' MsgBox is modal, so the label, focus and selection lines below run only after the
            ' user closes the message, and the box already shows "0" behind it.
            MsgBox("Please supply a value for credit cards", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' This literal bypasses the formatter, which would print zero as ".00"; the
            ' period-change handlers therefore show ".00" for the same empty amount.
            lblCreditCardsSub.Text = "0.00"
            ' Focus goes back to this box so the next keys correct this entry.
            txtCreditCardsValue.Focus()
            ' Selecting the refilled "0" lets the next digit typed replace it instead of being
            ' inserted beside it.
            txtCreditCardsValue.SelectAll()
        ElseIf Not IsNumeric(txtCreditCardsValue.Text) Then
            ' Text such as "12a" lands here, and the label is not touched, so it keeps the last
            ' good subtotal until the text is numeric again.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' No SelectAll here, so the caret stays where it was and only the bad character needs
            ' removing.
            txtCreditCardsValue.Focus()
        Else
            ' Only OverflowException is caught. It is raised when CDec meets a value beyond the
            ' Decimal range, roughly 7.9 × 10^28, or when the product cannot be held in a Decimal.
            Try
            ' IsNumeric and CDec both read the text under the current culture, so "1,200.50"
            ' passes the check and converts to 1200.50 where the comma is the group separator.
            Dim PerPeriodValue As Decimal = CDec(txtCreditCardsValue.Text)

            ' Matching is on the exact combo text, so any other text, including no selection,
            ' leaves the subtotal label as it was.
            If cboCreditCardsPP.Text = "Weekly" Then
                ' IsNumeric accepts a leading minus, so "-20" reaches this point and the subtotal
                ' is shown with a leading minus sign through the same pattern.
                Dim WR As Decimal = PerPeriodValue * Weekly
                ' The "#,###.00" pattern prints no digit before the decimal point for values under
                ' 1, so 0 shows as ".00" and 0.5 as ".50", while 1234.5 shows as "1,234.50".
                lblCreditCardsSub.Text = Format(WR, "#,###.00").ToString
            ElseIf cboCreditCardsPP.Text = "Fortnightly" Then
                ' Every branch multiplies the same per-period amount by its own factor and formats
                ' it; the branch variables differ only in name and live only inside their branch.
                Dim FNR As Decimal = PerPeriodValue * Fortnightly
                lblCreditCardsSub.Text = Format(FNR, "#,###.00").ToString
            ElseIf cboCreditCardsPP.Text = "Monthly" Then
                ' Example: 80 monthly gives 960.00.
                Dim MR As Decimal = PerPeriodValue * Monthly
                ' Format rounds the product to two decimals for display, and the unrounded product
                ' is not kept anywhere in this handler.
                lblCreditCardsSub.Text = Format(MR, "#,###.00").ToString
            ElseIf cboCreditCardsPP.Text = "Quarterly" Then
                ' Example: 300 quarterly gives 1,200.00.
                Dim QR As Decimal = PerPeriodValue * Quarterly
                lblCreditCardsSub.Text = Format(QR, "#,###.00").ToString
            ElseIf cboCreditCardsPP.Text = "6 Monthly" Then
                ' Six-monthly uses the literal 2 instead of a named constant, so 150 entered as "6
                ' Monthly" gives 300.00.
                Dim SMR As Decimal = PerPeriodValue * SixMonthly
                ' The combo text has to equal "6 Monthly", with the space, so a variant such as
                ' "6-Monthly" falls through every branch.
                lblCreditCardsSub.Text = Format(SMR, "#,###.00").ToString
            ElseIf cboCreditCardsPP.Text = "Annually" Then
                Dim AR As Decimal = PerPeriodValue * Annually
                lblCreditCardsSub.Text = Format(AR, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' On overflow the label keeps its previous subtotal, because the assignment inside
                ' the branch never ran.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' Focus returns without a selection, leaving the oversized number in place for the
                ' user to shorten.
                txtCreditCardsValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the bank fees subtotal when the period changes, using the amount already in the
    ''' text box.
    ''' </summary>
    Private Sub cboBankFeesAndChargesPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBankFeesAndChargesPP.SelectedIndexChanged

        ' Changing the period treats an empty box as zero without a message, unlike the KeyUp
        ' handler, and writes "0" back into the box.
        If txtBankFeesAndChargesValue.Text = "" Then
            ' Setting Text from code raises no KeyUp, so the "Please supply a value" warning is
            ' skipped. The zero then runs through the formatter and shows as ".00", while the
            ' KeyUp path writes "0.00".
            txtBankFeesAndChargesValue.Text = "0"
        End If
        ' This check runs after the empty-to-zero step, so only text that is present but
        ' non-numeric returns early, and CDec below only sees text that passed IsNumeric.
        If Not IsNumeric(txtBankFeesAndChargesValue.Text) Then
            ' Reached when the box holds text like "x1". The combo already shows the new period,
            ' but the label still holds the subtotal for the old one.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtBankFeesAndChargesValue.Focus()
            ' Leaving here keeps CDec away from non-numeric text, which would raise
            ' InvalidCastException, and the Try below does not catch that.
            Exit Sub
        End If

        ' The Try wraps both the conversion and the whole period chain, so an overflow at either
        ' step skips the label update.
        Try
        Dim PerPeriodValue As Decimal = CDec(txtBankFeesAndChargesValue.Text)

        ' SelectedIndexChanged also fires when code sets the combo's index, so loading or
        ' resetting a period recalculates this subtotal from whatever the box holds at that
        ' moment.
        If cboBankFeesAndChargesPP.Text = "Weekly" Then
            Dim WR As Decimal = PerPeriodValue * Weekly
            lblBankFeesAndChargesSub.Text = Format(WR, "#,###.00").ToString
        ElseIf cboBankFeesAndChargesPP.Text = "Fortnightly" Then
            Dim FNR As Decimal = PerPeriodValue * Fortnightly
            lblBankFeesAndChargesSub.Text = Format(FNR, "#,###.00").ToString
        ElseIf cboBankFeesAndChargesPP.Text = "Monthly" Then
            Dim MR As Decimal = PerPeriodValue * Monthly
            lblBankFeesAndChargesSub.Text = Format(MR, "#,###.00").ToString
        ElseIf cboBankFeesAndChargesPP.Text = "Quarterly" Then
            Dim QR As Decimal = PerPeriodValue * Quarterly
            lblBankFeesAndChargesSub.Text = Format(QR, "#,###.00").ToString
        ElseIf cboBankFeesAndChargesPP.Text = "6 Monthly" Then
            Dim SMR As Decimal = PerPeriodValue * SixMonthly
            lblBankFeesAndChargesSub.Text = Format(SMR, "#,###.00").ToString
        ElseIf cboBankFeesAndChargesPP.Text = "Annually" Then
            Dim AR As Decimal = PerPeriodValue * Annually
            lblBankFeesAndChargesSub.Text = Format(AR, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The combo keeps the new period after this message, so combo and label disagree until
            ' the amount is made smaller.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtBankFeesAndChargesValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Empty input warns and resets to zero, and non-numeric input warns and keeps the old
    ''' subtotal.
    ''' </summary>
    Private Sub txtBankFeesAndChargesValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBankFeesAndChargesValue.KeyUp

        ' After the refill the text is "0", so the next release that leaves it unchanged, such as
        ' an arrow key, takes the Else path. That path writes ".00" over the "0.00" set below.
        If txtBankFeesAndChargesValue.Text = "" Then
            txtBankFeesAndChargesValue.Text = "0"
            ' The refill comes before the message, so while the message is open the box shows "0"
            ' and the label still shows the old subtotal.
            MsgBox("Please supply a value for bank fees and charges", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblBankFeesAndChargesSub.Text = "0.00"
            txtBankFeesAndChargesValue.Focus()
            txtBankFeesAndChargesValue.SelectAll()
        ElseIf Not IsNumeric(txtBankFeesAndChargesValue.Text) Then
            ' The label is left as it was, matching the period handler, which also keeps the old
            ' subtotal for non-numeric text.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtBankFeesAndChargesValue.Focus()
        Else
            ' Typing one more digit onto an already huge amount shows the overflow message on that
            ' key release and keeps the previous subtotal.
            Try
            ' CDec is only reached after IsNumeric passed, so the overflow caught below is the
            ' failure this block expects.
            Dim PerPeriodValue As Decimal = CDec(txtBankFeesAndChargesValue.Text)

            ' This period table repeats the one in the SelectedIndexChanged handler, so a change
            ' to a period name or factor has to be made here, there and in every other expense's
            ' handlers.
            If cboBankFeesAndChargesPP.Text = "Weekly" Then
                Dim WR As Decimal = PerPeriodValue * Weekly
                lblBankFeesAndChargesSub.Text = Format(WR, "#,###.00").ToString
            ElseIf cboBankFeesAndChargesPP.Text = "Fortnightly" Then
                Dim FNR As Decimal = PerPeriodValue * Fortnightly
                lblBankFeesAndChargesSub.Text = Format(FNR, "#,###.00").ToString
            ElseIf cboBankFeesAndChargesPP.Text = "Monthly" Then
                Dim MR As Decimal = PerPeriodValue * Monthly
                lblBankFeesAndChargesSub.Text = Format(MR, "#,###.00").ToString
            ElseIf cboBankFeesAndChargesPP.Text = "Quarterly" Then
                Dim QR As Decimal = PerPeriodValue * Quarterly
                lblBankFeesAndChargesSub.Text = Format(QR, "#,###.00").ToString
            ElseIf cboBankFeesAndChargesPP.Text = "6 Monthly" Then
                Dim SMR As Decimal = PerPeriodValue * SixMonthly
                lblBankFeesAndChargesSub.Text = Format(SMR, "#,###.00").ToString
            ElseIf cboBankFeesAndChargesPP.Text = "Annually" Then
                Dim AR As Decimal = PerPeriodValue * Annually
                lblBankFeesAndChargesSub.Text = Format(AR, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtBankFeesAndChargesValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the self tax subtotal when the period changes; an empty box counts as zero
    ''' without a warning.
    ''' </summary>
    Private Sub cboSelfTaxPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelfTaxPP.SelectedIndexChanged

        ' This pair follows the bank fees handlers line for line and differs only in its controls
        ' and warning text. A fix to one pair has to be copied to the others.
        If txtSelfTaxValue.Text = "" Then
            txtSelfTaxValue.Text = "0"
        End If
        ' Runs after the empty-to-zero step, so a blank box always passes this check and shows
        ' ".00" once converted.
        If Not IsNumeric(txtSelfTaxValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfTaxValue.Focus()
            ' Exit Sub leaves the previous self tax subtotal in place even though the combo now
            ' names a different period.
            Exit Sub
        End If

        Try
        Dim PerPeriodValue As Decimal = CDec(txtSelfTaxValue.Text)

        ' Matching is against literal strings, so renaming an item in cboSelfTaxPP stops that
        ' period from updating the label here and in the KeyUp handler below.
        If cboSelfTaxPP.Text = "Weekly" Then
            Dim WR As Decimal = PerPeriodValue * Weekly
            lblSelfTaxSub.Text = Format(WR, "#,###.00").ToString
        ElseIf cboSelfTaxPP.Text = "Fortnightly" Then
            Dim FNR As Decimal = PerPeriodValue * Fortnightly
            lblSelfTaxSub.Text = Format(FNR, "#,###.00").ToString
        ElseIf cboSelfTaxPP.Text = "Monthly" Then
            Dim MR As Decimal = PerPeriodValue * Monthly
            lblSelfTaxSub.Text = Format(MR, "#,###.00").ToString
        ElseIf cboSelfTaxPP.Text = "Quarterly" Then
            Dim QR As Decimal = PerPeriodValue * Quarterly
            lblSelfTaxSub.Text = Format(QR, "#,###.00").ToString
        ElseIf cboSelfTaxPP.Text = "6 Monthly" Then
            Dim SMR As Decimal = PerPeriodValue * SixMonthly
            lblSelfTaxSub.Text = Format(SMR, "#,###.00").ToString
        ElseIf cboSelfTaxPP.Text = "Annually" Then
            Dim AR As Decimal = PerPeriodValue * Annually
            lblSelfTaxSub.Text = Format(AR, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The box keeps the oversized text, so the next period change or key release raises
            ' the same message again.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfTaxValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the self tax subtotal on each key release; empty input warns and resets to zero.
    ''' </summary>
    Private Sub txtSelfTaxValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfTaxValue.KeyUp

        ' A box cleared by selecting all and pressing Delete, or by cutting the text, also ends
        ' here on the key release.
        If txtSelfTaxValue.Text = "" Then
            txtSelfTaxValue.Text = "0"
            MsgBox("Please supply a value for self tax", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblSelfTaxSub.Text = "0.00"
            txtSelfTaxValue.Focus()
            ' Selecting the "0" means a digit typed next replaces the zero rather than sitting
            ' beside it.
            txtSelfTaxValue.SelectAll()
        ElseIf Not IsNumeric(txtSelfTaxValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' No early exit is needed here, because the ElseIf chain already keeps CDec from
            ' running on non-numeric text.
            txtSelfTaxValue.Focus()
        Else
            Try
            ' A negative amount such as "-100" converts without complaint, and the subtotal shows
            ' with a leading minus.
            Dim PerPeriodValue As Decimal = CDec(txtSelfTaxValue.Text)

            If cboSelfTaxPP.Text = "Weekly" Then
                Dim WR As Decimal = PerPeriodValue * Weekly
                lblSelfTaxSub.Text = Format(WR, "#,###.00").ToString
            ElseIf cboSelfTaxPP.Text = "Fortnightly" Then
                Dim FNR As Decimal = PerPeriodValue * Fortnightly
                lblSelfTaxSub.Text = Format(FNR, "#,###.00").ToString
            ElseIf cboSelfTaxPP.Text = "Monthly" Then
                Dim MR As Decimal = PerPeriodValue * Monthly
                lblSelfTaxSub.Text = Format(MR, "#,###.00").ToString
            ElseIf cboSelfTaxPP.Text = "Quarterly" Then
                Dim QR As Decimal = PerPeriodValue * Quarterly
                lblSelfTaxSub.Text = Format(QR, "#,###.00").ToString
            ElseIf cboSelfTaxPP.Text = "6 Monthly" Then
                Dim SMR As Decimal = PerPeriodValue * SixMonthly
                lblSelfTaxSub.Text = Format(SMR, "#,###.00").ToString
            ElseIf cboSelfTaxPP.Text = "Annually" Then
                Dim AR As Decimal = PerPeriodValue * Annually
                lblSelfTaxSub.Text = Format(AR, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' The label keeps the subtotal from the last key release that converted without
                ' overflow.
                txtSelfTaxValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the self insurance subtotal when the period changes; an empty box counts as zero
    ''' without a warning.
    ''' </summary>
    Private Sub cboSelfInsurancePP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelfInsurancePP.SelectedIndexChanged

        ' Choosing a period while the amount is blank fills in "0" silently and shows the subtotal
        ' as ".00".
        If txtSelfInsuranceValue.Text = "" Then
            txtSelfInsuranceValue.Text = "0"
        End If
        If Not IsNumeric(txtSelfInsuranceValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInsuranceValue.Focus()
            ' Exit Sub skips the Try entirely, so lblSelfInsuranceSub still reflects the period
            ' that was selected before this change.
            Exit Sub
        End If

        Try
        ' Only text that passed IsNumeric reaches CDec, and text out of Decimal range is caught as
        ' overflow below.
        Dim PerPeriodValue As Decimal = CDec(txtSelfInsuranceValue.Text)

        If cboSelfInsurancePP.Text = "Weekly" Then
            Dim WR As Decimal = PerPeriodValue * Weekly
            lblSelfInsuranceSub.Text = Format(WR, "#,###.00").ToString
        ElseIf cboSelfInsurancePP.Text = "Fortnightly" Then
            Dim FNR As Decimal = PerPeriodValue * Fortnightly
            lblSelfInsuranceSub.Text = Format(FNR, "#,###.00").ToString
        ElseIf cboSelfInsurancePP.Text = "Monthly" Then
            Dim MR As Decimal = PerPeriodValue * Monthly
            lblSelfInsuranceSub.Text = Format(MR, "#,###.00").ToString
        ElseIf cboSelfInsurancePP.Text = "Quarterly" Then
            Dim QR As Decimal = PerPeriodValue * Quarterly
            lblSelfInsuranceSub.Text = Format(QR, "#,###.00").ToString
        ElseIf cboSelfInsurancePP.Text = "6 Monthly" Then
            Dim SMR As Decimal = PerPeriodValue * SixMonthly
            lblSelfInsuranceSub.Text = Format(SMR, "#,###.00").ToString
        ElseIf cboSelfInsurancePP.Text = "Annually" Then
            Dim AR As Decimal = PerPeriodValue * Annually
            lblSelfInsuranceSub.Text = Format(AR, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' An overflow here leaves the label unchanged even though the combo already shows the
            ' new period.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInsuranceValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the self insurance subtotal on each key release; empty input warns and resets to
    ''' zero.
    ''' </summary>
    Private Sub txtSelfInsuranceValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfInsuranceValue.KeyUp

        ' Every key release, including navigation keys, repeats this empty check, so a cleared box
        ' warns on the first release after it empties.
        If txtSelfInsuranceValue.Text = "" Then
            txtSelfInsuranceValue.Text = "0"
            MsgBox("Please supply a value for self insurance", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblSelfInsuranceSub.Text = "0.00"
            txtSelfInsuranceValue.Focus()
            ' Focus and SelectAll come after the message closes, returning the caret to this box
            ' with the "0" selected.
            txtSelfInsuranceValue.SelectAll()
        ElseIf Not IsNumeric(txtSelfInsuranceValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInsuranceValue.Focus()
        Else
            Try
            ' The product is formatted with the current culture's group and decimal separators, so
            ' the label follows the same culture used to read the text.
            Dim PerPeriodValue As Decimal = CDec(txtSelfInsuranceValue.Text)

            If cboSelfInsurancePP.Text = "Weekly" Then
                Dim WR As Decimal = PerPeriodValue * Weekly
                lblSelfInsuranceSub.Text = Format(WR, "#,###.00").ToString
            ElseIf cboSelfInsurancePP.Text = "Fortnightly" Then
                Dim FNR As Decimal = PerPeriodValue * Fortnightly
                lblSelfInsuranceSub.Text = Format(FNR, "#,###.00").ToString
            ElseIf cboSelfInsurancePP.Text = "Monthly" Then
                Dim MR As Decimal = PerPeriodValue * Monthly
                lblSelfInsuranceSub.Text = Format(MR, "#,###.00").ToString
            ElseIf cboSelfInsurancePP.Text = "Quarterly" Then
                Dim QR As Decimal = PerPeriodValue * Quarterly
                lblSelfInsuranceSub.Text = Format(QR, "#,###.00").ToString
            ElseIf cboSelfInsurancePP.Text = "6 Monthly" Then
                Dim SMR As Decimal = PerPeriodValue * SixMonthly
                lblSelfInsuranceSub.Text = Format(SMR, "#,###.00").ToString
            ElseIf cboSelfInsurancePP.Text = "Annually" Then
                Dim AR As Decimal = PerPeriodValue * Annually
                lblSelfInsuranceSub.Text = Format(AR, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' The amount is not cleared on overflow; the user has to shorten it before the
                ' subtotal updates again.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSelfInsuranceValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the partner tax subtotal when the period changes; an empty box counts as zero
    ''' without a warning.
    ''' </summary>
    Private Sub cboPartnerTaxPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartnerTaxPP.SelectedIndexChanged

        ' Partner tax follows the same period-change rules as the handlers above: a blank amount
        ' becomes "0" with no warning and then shows ".00".
        If txtPartnerTaxValue.Text = "" Then
            txtPartnerTaxValue.Text = "0"
        End If
        If Not IsNumeric(txtPartnerTaxValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerTaxValue.Focus()
            ' The combo has already moved to the new period, but lblPartnerTaxSub keeps the
            ' subtotal from before.
            Exit Sub
        End If

        Try
        ' This conversion can only fail by overflow, because non-numeric text returned above.
        Dim PerPeriodValue As Decimal = CDec(txtPartnerTaxValue.Text)

        If cboPartnerTaxPP.Text = "Weekly" Then
            Dim WR As Decimal = PerPeriodValue * Weekly
            lblPartnerTaxSub.Text = Format(WR, "#,###.00").ToString
        ElseIf cboPartnerTaxPP.Text = "Fortnightly" Then
            Dim FNR As Decimal = PerPeriodValue * Fortnightly
            lblPartnerTaxSub.Text = Format(FNR, "#,###.00").ToString
        ElseIf cboPartnerTaxPP.Text = "Monthly" Then
            Dim MR As Decimal = PerPeriodValue * Monthly
            lblPartnerTaxSub.Text = Format(MR, "#,###.00").ToString
        ElseIf cboPartnerTaxPP.Text = "Quarterly" Then
            Dim QR As Decimal = PerPeriodValue * Quarterly
            lblPartnerTaxSub.Text = Format(QR, "#,###.00").ToString
        ElseIf cboPartnerTaxPP.Text = "6 Monthly" Then
            Dim SMR As Decimal = PerPeriodValue * SixMonthly
            lblPartnerTaxSub.Text = Format(SMR, "#,###.00").ToString
        ElseIf cboPartnerTaxPP.Text = "Annually" Then
            Dim AR As Decimal = PerPeriodValue * Annually
            lblPartnerTaxSub.Text = Format(AR, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' Combo and label stay out of step after this message until the amount is made smaller
            ' and a period or key event runs again.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerTaxValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the partner tax subtotal on each key release; empty input warns and resets to
    ''' zero.
    ''' </summary>
    Private Sub txtPartnerTaxValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartnerTaxValue.KeyUp

        ' Clearing the box refills it, warns and zeroes the label. The next digit typed replaces
        ' the selected "0".
        If txtPartnerTaxValue.Text = "" Then
            txtPartnerTaxValue.Text = "0"
            MsgBox("Please supply a value for partner tax", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblPartnerTaxSub.Text = "0.00"
            txtPartnerTaxValue.Focus()
            ' Selecting the refilled zero keeps a following digit from being inserted beside it.
            txtPartnerTaxValue.SelectAll()
        ElseIf Not IsNumeric(txtPartnerTaxValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerTaxValue.Focus()
        Else
            Try
            ' Reached only for numeric text, so the overflow catch below is the only error path
            ' for this conversion.
            Dim PerPeriodValue As Decimal = CDec(txtPartnerTaxValue.Text)

            If cboPartnerTaxPP.Text = "Weekly" Then
                Dim WR As Decimal = PerPeriodValue * Weekly
                lblPartnerTaxSub.Text = Format(WR, "#,###.00").ToString
            ElseIf cboPartnerTaxPP.Text = "Fortnightly" Then
                Dim FNR As Decimal = PerPeriodValue * Fortnightly
                lblPartnerTaxSub.Text = Format(FNR, "#,###.00").ToString
            ElseIf cboPartnerTaxPP.Text = "Monthly" Then
                Dim MR As Decimal = PerPeriodValue * Monthly
                lblPartnerTaxSub.Text = Format(MR, "#,###.00").ToString
            ElseIf cboPartnerTaxPP.Text = "Quarterly" Then
                Dim QR As Decimal = PerPeriodValue * Quarterly
                lblPartnerTaxSub.Text = Format(QR, "#,###.00").ToString
            ElseIf cboPartnerTaxPP.Text = "6 Monthly" Then
                Dim SMR As Decimal = PerPeriodValue * SixMonthly
                lblPartnerTaxSub.Text = Format(SMR, "#,###.00").ToString
            ElseIf cboPartnerTaxPP.Text = "Annually" Then
                Dim AR As Decimal = PerPeriodValue * Annually
                lblPartnerTaxSub.Text = Format(AR, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' The label keeps the last subtotal that was computed without overflow.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPartnerTaxValue.Focus()
            End Try
        End If
    End Sub

End Class
