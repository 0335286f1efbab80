' Partial Public Class Form1 handles recalculations for the personal and financial rows of the
' budget form: partner toiletries and cosmetics, two custom personal rows, personal loans and
' credit cards. Most rows have a pair of handlers. One runs when the row's period combo box
' changes and one runs on KeyUp in its amount text box, and both end in the same calculation. Each
' handler reads the amount as a Decimal and multiplies it by the shared form member named after
' the period chosen: Weekly, Fortnightly, Monthly, Quarterly, SixMonthly or Annually. It writes
' the grouped, two-decimal result into the row's subtotal label. The handlers share no state with
' each other beyond those controls and the period members.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " This Toiletries and Cosmetics Code "

#End Region

#Region " Partner Customisable "

    ''' <summary>
    ''' Recalculates the partner toiletries subtotal when a different period is picked, so the label
    ''' always matches the current combo choice and the amount already typed.
    ''' </summary>
    Private Sub cboPartnerToiletriesCosmetics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPartnerToiletriesCosmetics.SelectedIndexChanged
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        ' When the period changes before any amount is entered, a blank box quietly becomes "0" so
        ' the calculation can run without warning the user. The KeyUp handler treats a blank box
        ' as an error instead.
        If txtPartnerToiletriesCosmetics.Text = "" Then
            txtPartnerToiletriesCosmetics.Text = "0"
        End If
        ' IsNumeric screens out text that cannot become a number. On that path the handler leaves
        ' the label untouched and puts the cursor back in the box for correction.
        If IsNumeric(txtPartnerToiletriesCosmetics.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerToiletriesCosmetics.Focus()
            Exit Sub
        Else
            Try
            ' The String-to-Decimal conversion is implicit here. If it overflows, the message is
            ' shown but execution carries on with PerValue still at its default of 0, so the
            ' branches below write a zero subtotal.
            PerValue = txtPartnerToiletriesCosmetics.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPartnerToiletriesCosmetics.Focus()
            End Try
        End If

        ' The combo text is compared with exact strings, so an item renamed in the designer, even
        ' by case or spacing, matches no branch. In that case the label keeps whatever it last
        ' showed.
        If cboPartnerToiletriesCosmetics.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            ' The "#,###.00" pattern groups thousands and forces two decimals. A product of 2600
            ' shows as "2,600.00", while a zero product shows as ".00" because the # before the
            ' point prints no leading digit.
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Runs after every key release in the amount box, so the subtotal follows the user's typing
    ''' character by character. It must stay in step with the combo handler above, which repeats the
    ''' same period branches.
    ''' </summary>
    Private Sub txtPartnerToiletriesCosmetics_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartnerToiletriesCosmetics.KeyUp
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        ' Clearing the box counts as an error on this path. The box is refilled with "0", the
        ' subtotal is reset to the literal "0.00" and the handler stops before the calculation.
        ' Assigning Text from code does not raise KeyUp, so this does not loop.
        If txtPartnerToiletriesCosmetics.Text = "" Then
            txtPartnerToiletriesCosmetics.Text = "0"
            MsgBox("Please supply a value for toiletries and cosmetics value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblPartnerToiletriesCosmetic.Text = "0.00"
            txtPartnerToiletriesCosmetics.Focus()
            ' SelectAll highlights the inserted "0", so the next digit typed replaces it instead
            ' of being appended after it.
            txtPartnerToiletriesCosmetics.SelectAll()
            Exit Sub
        End If
        ' Partial input such as a lone minus sign fails IsNumeric and brings up the message on
        ' that keystroke. The previous subtotal stays visible until a numeric value is typed.
        If IsNumeric(txtPartnerToiletriesCosmetics.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerToiletriesCosmetics.Focus()
            Exit Sub
        Else
            Try
            ' Overflow is the only exception caught. PerValue then stays 0, and the branches below
            ' still run and overwrite the label with a zero result.
            PerValue = txtPartnerToiletriesCosmetics.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPartnerToiletriesCosmetics.Focus()
            End Try
        End If

        ' Identical period branches to the combo handler. Adding a new period choice means adding
        ' it here, in the combo handler, and in the period members both use.
        If cboPartnerToiletriesCosmetics.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPartnerToiletriesCosmetics.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblPartnerToiletriesCosmetic.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Period-change handler for custom row one. It reads txtCustomOneValuePers and writes
    ''' lblCustomSubOnePers, following the same blank-to-zero, validate, convert and multiply steps
    ''' as the toiletries row.
    ''' </summary>
    Private Sub cboCustomePPOnePers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomePPOnePers.SelectedIndexChanged
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        ' A blank amount is silently treated as zero only on this combo path, so switching periods
        ' on an empty row yields a zero subtotal with no message.
        If txtCustomOneValuePers.Text = "" Then
            txtCustomOneValuePers.Text = "0"
        End If
        If IsNumeric(txtCustomOneValuePers.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCustomOneValuePers.Focus()
            Exit Sub
        Else
            Try
            ' Implicit conversion of the typed text. Values beyond the Decimal range raise
            ' OverflowException, which is reported and then leaves PerValue at 0.
            PerValue = txtCustomOneValuePers.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCustomOneValuePers.Focus()
            End Try
        End If

        ' Only the six listed period strings produce a subtotal. An empty combo selection leaves
        ' lblCustomSubOnePers unchanged.
        If cboCustomePPOnePers.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Keystroke handler for custom row one. Together with the combo handler above, it keeps
    ''' lblCustomSubOnePers equal to the amount times the chosen period's member.
    ''' </summary>
    Private Sub txtCustomOneValuePers_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomOneValuePers.KeyUp
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        If txtCustomOneValuePers.Text = "" Then
            txtCustomOneValuePers.Text = "0"
            ' The warning names the row, unlike the shared numbers-only message, so the user can
            ' tell which custom row was emptied.
            MsgBox("Please supply a value for custom one", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblCustomSubOnePers.Text = "0.00"
            txtCustomOneValuePers.Focus()
            ' Focus and SelectAll leave the placeholder "0" selected, ready to be typed over.
            txtCustomOneValuePers.SelectAll()
            Exit Sub
        End If
        If IsNumeric(txtCustomOneValuePers.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCustomOneValuePers.Focus()
            Exit Sub
        Else
            Try
            PerValue = txtCustomOneValuePers.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCustomOneValuePers.Focus()
            End Try
        End If

        ' For example, if the amount times the selected period member comes to 1234.5, the label
        ' reads "1,234.50".
        If cboCustomePPOnePers.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPOnePers.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblCustomSubOnePers.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Period-change handler for custom row two, paired with txtCustomTwoValuePers_KeyUp. Both
    ''' write lblCustomSubTwoPers, so the label reflects whichever of the two last ran.
    ''' </summary>
    Private Sub cboCustomePPTwoPers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomePPTwoPers.SelectedIndexChanged
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        ' Defaults an empty amount to "0" so the period switch still yields a subtotal. That
        ' subtotal formats as ".00".
        If txtCustomTwoValuePers.Text = "" Then
            txtCustomTwoValuePers.Text = "0"
        End If
        If IsNumeric(txtCustomTwoValuePers.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCustomTwoValuePers.Focus()
            Exit Sub
        Else
            Try
            ' Reached only when IsNumeric accepted the text. The implicit Decimal conversion can
            ' still overflow for very long digit strings, which the Catch reports.
            PerValue = txtCustomTwoValuePers.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCustomTwoValuePers.Focus()
            End Try
        End If

        ' Each branch multiplies by a different form-level member. The period combo decides the
        ' factor, and the text box supplies the amount per period.
        If cboCustomePPTwoPers.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Keystroke handler for custom row two. It mirrors the custom row one logic but targets the
    ''' second row's box and label.
    ''' </summary>
    Private Sub txtCustomTwoValuePers_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomTwoValuePers.KeyUp
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        If txtCustomTwoValuePers.Text = "" Then
            txtCustomTwoValuePers.Text = "0"
            MsgBox("Please supply a value for custom two", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Resets the subtotal explicitly because the early Exit Sub skips the calculation that
            ' would otherwise overwrite the label.
            lblCustomSubTwoPers.Text = "0.00"
            txtCustomTwoValuePers.Focus()
            txtCustomTwoValuePers.SelectAll()
            Exit Sub
        End If
        If IsNumeric(txtCustomTwoValuePers.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCustomTwoValuePers.Focus()
            Exit Sub
        Else
            Try
            ' After an overflow message, control falls through to the branches with PerValue at 0.
            PerValue = txtCustomTwoValuePers.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCustomTwoValuePers.Focus()
            End Try
        End If
        ' Same six-way period match as the combo handler. Both copies must use identical strings
        ' or the two paths will disagree.
        If cboCustomePPTwoPers.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCustomePPTwoPers.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblCustomSubTwoPers.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Period-change handler for the personal loans row. It reads txtPersonalLoansValue and writes
    ''' lblPersonalLoansSub.
    ''' </summary>
    Private Sub cboPersonalLoansPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPersonalLoansPP.SelectedIndexChanged
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        ' Substitutes "0" for a blank loan amount so changing the period on an empty row produces
        ' a zero subtotal rather than an error.
        If txtPersonalLoansValue.Text = "" Then
            txtPersonalLoansValue.Text = "0"
        End If
        If IsNumeric(txtPersonalLoansValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPersonalLoansValue.Focus()
            Exit Sub
        Else
            Try
            ' The conversion relies on implicit String-to-Decimal coercion. An overflowing value
            ' is reported and then treated as 0 by the code below.
            PerValue = txtPersonalLoansValue.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPersonalLoansValue.Focus()
            End Try
        End If

        ' A combo text outside the six known periods leaves lblPersonalLoansSub showing its
        ' earlier value.
        If cboPersonalLoansPP.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Keystroke handler for personal loans. It recalculates lblPersonalLoansSub whenever a key is
    ''' released in the amount box.
    ''' </summary>
    Private Sub txtPersonalLoansValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPersonalLoansValue.KeyUp
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        If txtPersonalLoansValue.Text = "" Then
            txtPersonalLoansValue.Text = "0"
            ' The empty-box case warns with an Exclamation icon. Non-numeric text gets the
            ' Critical numbers-only message.
            MsgBox("Please supply a value for personal loans", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblPersonalLoansSub.Text = "0.00"
            txtPersonalLoansValue.Focus()
            txtPersonalLoansValue.SelectAll()
            Exit Sub
        End If
        If IsNumeric(txtPersonalLoansValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPersonalLoansValue.Focus()
            Exit Sub
        Else
            Try
            ' Once IsNumeric passes, this assignment is the only step that can still fail, and
            ' only OverflowException is handled.
            PerValue = txtPersonalLoansValue.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPersonalLoansValue.Focus()
            End Try
        End If

        ' Multiplies the per-period loan amount by the chosen period member and shows it grouped
        ' to two decimals.
        If cboPersonalLoansPP.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboPersonalLoansPP.Text = "Annually" Then
            SubValue = PerValue * Annually
            lblPersonalLoansSub.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

    ''' <summary>
    ''' Period-change handler for the credit cards row. It reads txtCreditCardsValue and writes
    ''' lblCreditCardsSub with the same blank-to-zero and validation steps as the other rows.
    ''' </summary>
    Private Sub cboCreditCardsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCreditCardsPP.SelectedIndexChanged
        Dim SubValue As Decimal
        Dim PerValue As Decimal

        ' Treats a blank credit card amount as zero without any message, so a period change always
        ' recalculates.
        If txtCreditCardsValue.Text = "" Then
            txtCreditCardsValue.Text = "0"
        End If
        If IsNumeric(txtCreditCardsValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCreditCardsValue.Focus()
            Exit Sub
        Else
            Try
            ' If the text overflows Decimal, the message is shown and PerValue stays 0.
            PerValue = txtCreditCardsValue.Text
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCreditCardsValue.Focus()
            End Try
        End If

        ' The label changes only when the combo text exactly matches one of the six period names.
        If cboCreditCardsPP.Text = "Weekly" Then
            SubValue = PerValue * Weekly
            lblCreditCardsSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCreditCardsPP.Text = "Fortnightly" Then
            SubValue = PerValue * Fortnightly
            lblCreditCardsSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCreditCardsPP.Text = "Monthly" Then
            SubValue = PerValue * Monthly
            lblCreditCardsSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCreditCardsPP.Text = "Quarterly" Then
            SubValue = PerValue * Quarterly
            lblCreditCardsSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCreditCardsPP.Text = "6 Monthly" Then
            SubValue = PerValue * SixMonthly
            lblCreditCardsSub.Text = Format(SubValue, "#,###.00").ToString
        ElseIf cboCreditCardsPP.Text = "Annually" Then
            ' The Annually branch is the last one. Any other combo text falls past End If and
            ' leaves the label as it was.
            SubValue = PerValue * Annually
            lblCreditCardsSub.Text = Format(SubValue, "#,###.00").ToString
        End If
    End Sub

#End Region

End Class
