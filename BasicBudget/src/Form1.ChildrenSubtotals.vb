Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the education subtotal on every edit, using the period currently shown in the
    ''' combo.
    ''' </summary>
    Private Sub txtChildrenEduFeeValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChildrenEduFeeValue.TextChanged
        ' Assigning "0" below raises TextChanged again before the next line runs. The nested call
        ' sees a numeric "0" and writes the zero subtotal, then this call carries on.
        If txtChildrenEduFeeValue.Text = "" Then
            txtChildrenEduFeeValue.Text = "0"
            ' The message box appears only after the nested recalculation has finished.
            MsgBox("Please supply a value for child education", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Format(0, "#,###.00") gives ".00", so this overwrite, made after the nested call, is
            ' what makes the label read "0.00".
            lblChildrenEduFeeSubTotal.Text = "0.00"
            ' Focus followed by SelectAll highlights the "0" that was just inserted, so the next
            ' digit typed replaces it instead of being appended. Typing 5 then gives "5" rather
            ' than "05".
            txtChildrenEduFeeValue.Focus()
            txtChildrenEduFeeValue.SelectAll()
        ElseIf Not IsNumeric(txtChildrenEduFeeValue.Text) Then
            ' The subtotal label is not touched on this path, so it keeps the last good figure.
            ' TextChanged runs on every keystroke, so each edit that leaves the box non-numeric,
            ' such as a letter typed after digits, brings this message up again.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenEduFeeValue.Focus()
        Else
            ' Only OverflowException is caught. Any other exception raised by the conversion, the
            ' multiplication or the formatting is not handled here and passes out of this handler.
            Try
            Dim Fee As Decimal
            ' IsNumeric accepts text that fits a Double, such as "1E30", which is beyond Decimal's
            ' range. CDec throws OverflowException there. The multiplications below can also
            ' overflow for values near Decimal.MaxValue. The Catch below reports both.
            Fee = CDec(txtChildrenEduFeeValue.Text)
            ' The combo text must match one of these six strings exactly. With no period chosen or
            ' any other text, no branch runs and the label keeps its old value.
            If cboCildrenPPEducationFee.Text = "Weekly" Then
                Dim Total As Decimal
                ' Every branch follows the same pattern: the per-period fee is multiplied by that
                ' period's multiplier, and the product is formatted into the label. The
                ' multipliers Weekly, Fortnightly, Monthly, Quarterly, SixMonthly and Annually are
                ' members not declared in this file.
                Total = Fee * Weekly
                ' "#,###.00" groups thousands and always shows two decimals, but gives no leading
                ' zero. 1234.5 monthly shows "14,814.00", and 0.5 annually shows ".50".
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "6 Monthly" Then
                Dim Total As Decimal
                Total = Fee * SixMonthly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                ' The overflowing conversion or product never reaches the label assignment, so the
                ' label still shows the subtotal from before this edit once the message closes.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenEduFeeValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the education subtotal when the pay period changes.
    ''' </summary>
    Private Sub cboCildrenPPEducationFee_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCildrenPPEducationFee.SelectedIndexChanged
        ' This assignment raises the text box's TextChanged. That handler sees "0", computes the
        ' subtotal for the new period and shows no empty-value message. The code below then
        ' computes it again.
        If txtChildrenEduFeeValue.Text = "" Then
            ' The nested TextChanged call sees "0" and formats a zero total, and the code below
            ' formats it again. The label therefore ends as ".00" on this path, unlike the "0.00"
            ' that the text handler writes when the box is emptied by typing.
            txtChildrenEduFeeValue.Text = "0"
        End If

        ' Empty text was replaced just above, so only non-numeric text takes this branch.
        If Not IsNumeric(txtChildrenEduFeeValue.Text) Then
            ' The combo already shows the newly chosen period, but the label still holds the
            ' subtotal worked out for the old one. The two disagree until the text is corrected.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenEduFeeValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            ' The fee is read from the box again rather than from any stored value. Both handlers
            ' therefore always work from the current text and combo, and it does not matter which
            ' of them ran last.
            Fee = CDec(txtChildrenEduFeeValue.Text)
            ' Same exact-match rule as the text handler. An unmatched period leaves the label
            ' unchanged.
            If cboCildrenPPEducationFee.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "6 Monthly" Then
                Dim Total As Decimal
                Total = Fee * SixMonthly
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboCildrenPPEducationFee.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenEduFeeSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                ' On overflow the label keeps its earlier subtotal, which was computed for the
                ' previous period, while the combo now shows the new one.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenEduFeeValue.Focus()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same rules as the education fee text handler, applied to the sport trio.
    ''' </summary>
    Private Sub txtChildrenSportValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChildrenSportValue.TextChanged
        ' This follows the education handler's sequence. Setting the text to "0" re-enters this
        ' handler, which formats a zero total, and the "0.00" assignment after the message then
        ' overwrites it.
        If txtChildrenSportValue.Text = "" Then
            txtChildrenSportValue.Text = "0"
            ' MsgBox is modal, so the label reset, Focus and SelectAll below run only after the
            ' user dismisses the message.
            MsgBox("Please supply a value for child sporting activities", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblChildrenSportsSubTotal.Text = "0.00"
            txtChildrenSportValue.Focus()
            txtChildrenSportValue.SelectAll()
        ElseIf Not IsNumeric(txtChildrenSportValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenSportValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            ' CDec can throw for numeric text beyond Decimal's range.
            Fee = CDec(txtChildrenSportValue.Text)
            ' The period is read from cboChildrenPPSport only. Each child expense row therefore
            ' has its own period and its own label, and changing one row never alters another
            ' row's subtotal.
            If cboChildrenPPSport.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "6 Monthly" Then
                Dim Total As Decimal
                ' Two payments a year.
                Total = Fee * SixMonthly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenSportValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Period change for sport. Replacing empty text with "0" first runs the sport TextChanged
    ''' handler.
    ''' </summary>
    Private Sub cboChildrenPPSport_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChildrenPPSport.SelectedIndexChanged
        ' Because the nested TextChanged call receives numeric "0", it takes its calculation
        ' branch, not its empty-value branch. A period change on an empty box therefore shows no
        ' warning and leaves ".00" in the label.
        If txtChildrenSportValue.Text = "" Then
            txtChildrenSportValue.Text = "0"
        End If

        ' Text such as "12a" lands here. lblChildrenSportsSubTotal keeps its prior value, and the
        ' caret goes back to the amount box once the message closes.
        If Not IsNumeric(txtChildrenSportValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenSportValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            ' This is where an amount typed before any period was chosen first gets a subtotal.
            ' For example, entering 40 with no period leaves the label unchanged, and choosing a
            ' period afterwards shows 40 times that period's multiplier.
            Fee = CDec(txtChildrenSportValue.Text)
            If cboChildrenPPSport.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "6 Monthly" Then
                Dim Total As Decimal
                Total = Fee * SixMonthly
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPSport.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenSportsSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenSportValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same rules as the education fee text handler, applied to the allowances trio.
    ''' </summary>
    Private Sub txtChildrenAllowancesValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChildrenAllowancesValue.TextChanged
        ' When the box is emptied, the nested TextChanged call for this "0" takes the numeric
        ' branch. After the warning closes, the label is forced to "0.00".
        If txtChildrenAllowancesValue.Text = "" Then
            txtChildrenAllowancesValue.Text = "0"
            MsgBox("Please supply a value for child allowance", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblChildrenAllowancesSubTotal.Text = "0.00"
            txtChildrenAllowancesValue.Focus()
            txtChildrenAllowancesValue.SelectAll()
        ElseIf Not IsNumeric(txtChildrenAllowancesValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenAllowancesValue.Focus()
        Else
            Dim Fee As Decimal
            ' The Try spans the conversion and all six multiplications, so an overflow in any
            ' branch reaches the single Catch below.
            Try
            ' CDec can throw for numeric text beyond Decimal's range.
            Fee = CDec(txtChildrenAllowancesValue.Text)
            ' The combo text must equal one of the six strings exactly. Any other text, including
            ' "Weekly " with a trailing space, matches no branch and leaves the label as it was.
            If cboChildrenPPAllowances.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "6 Monthly" Then
                Dim Total As Decimal
                ' Two payments a year.
                Total = Fee * SixMonthly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenAllowancesValue.Focus()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Period change for allowances. Replacing empty text with "0" first runs the allowances
    ''' TextChanged handler.
    ''' </summary>
    Private Sub cboChildrenPPAllowances_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChildrenPPAllowances.SelectedIndexChanged
        If txtChildrenAllowancesValue.Text = "" Then
            txtChildrenAllowancesValue.Text = "0"
        End If

        If Not IsNumeric(txtChildrenAllowancesValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' The caret is returned to the amount box after the modal message closes. The combo
            ' keeps its new selection, so the next valid keystroke in the box recomputes the
            ' subtotal for that period.
            txtChildrenAllowancesValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            ' For example, with "25" in the box, switching the period recomputes 25 times the new
            ' period's multiplier and replaces the old subtotal. The text handler does not run
            ' here because the text itself did not change.
            Fee = CDec(txtChildrenAllowancesValue.Text)
            If cboChildrenPPAllowances.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "6 Monthly" Then
                Dim Total As Decimal
                Total = Fee * SixMonthly
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPAllowances.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenAllowancesSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenAllowancesValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same rules as the education fee text handler, applied to the first custom trio.
    ''' </summary>
    Private Sub txtChildrenCustomOneValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChildrenCustomOneValue.TextChanged
        If txtChildrenCustomOneValue.Text = "" Then
            txtChildrenCustomOneValue.Text = "0"
            ' Of all the fields on this form, only the warning text names which custom row was
            ' emptied. The title and the later steps are shared with the other rows.
            MsgBox("Please supply a value for custom field value one", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblChildrenCustomOneSubTotal.Text = "0.00"
            txtChildrenCustomOneValue.Focus()
            txtChildrenCustomOneValue.SelectAll()
        ElseIf Not IsNumeric(txtChildrenCustomOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenCustomOneValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            ' CDec can throw for numeric text beyond Decimal's range.
            Fee = CDec(txtChildrenCustomOneValue.Text)
            ' The period comes from cboChildrenPPCustomOne alone. Edits to the other rows' combos
            ' never recompute lblChildrenCustomOneSubTotal.
            If cboChildrenPPCustomOne.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "6 Monthly" Then
                Dim Total As Decimal
                ' Two payments a year.
                Total = Fee * SixMonthly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenCustomOneValue.Focus()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Period change for the first custom item. Replacing empty text with "0" first runs its
    ''' TextChanged handler.
    ''' </summary>
    Private Sub cboChildrenPPCustomOne_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChildrenPPCustomOne.SelectedIndexChanged
        If txtChildrenCustomOneValue.Text = "" Then
            ' If the box was empty, this assignment alone already produces the zero subtotal
            ' through the TextChanged handler. The calculation below repeats it with the same
            ' input, so the label text comes out identical either way.
            txtChildrenCustomOneValue.Text = "0"
        End If

        If Not IsNumeric(txtChildrenCustomOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenCustomOneValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            Fee = CDec(txtChildrenCustomOneValue.Text)
            If cboChildrenPPCustomOne.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "6 Monthly" Then
                Dim Total As Decimal
                Total = Fee * SixMonthly
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomOne.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenCustomOneSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                ' The text in the box is already beyond Decimal's range, or its product is, so the
                ' label keeps the subtotal from before the period change.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenCustomOneValue.Focus()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same rules as the education fee text handler, applied to the second custom trio.
    ''' </summary>
    Private Sub txtChildrenCustomTwoValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChildrenCustomTwoValue.TextChanged
        If txtChildrenCustomTwoValue.Text = "" Then
            txtChildrenCustomTwoValue.Text = "0"
            ' Only an emptied box reaches this warning. Text of "0" entered by the user counts as
            ' numeric and goes through the calculation branch instead.
            MsgBox("Please supply a value for custom field value two", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblChildrenCustomTwoSubTotal.Text = "0.00"
            txtChildrenCustomTwoValue.Focus()
            txtChildrenCustomTwoValue.SelectAll()
        ElseIf Not IsNumeric(txtChildrenCustomTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenCustomTwoValue.Focus()
        Else
            Dim Fee As Decimal
            Try
            ' CDec can throw for numeric text beyond Decimal's range.
            Fee = CDec(txtChildrenCustomTwoValue.Text)
            ' If no period has been chosen yet, none of these branches match, so typing an amount
            ' leaves lblChildrenCustomTwoSubTotal untouched.
            If cboChildrenPPCustomTwo.Text = "Weekly" Then
                Dim Total As Decimal
                Total = Fee * Weekly
                lblChildrenCustomTwoSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Fortnightly" Then
                Dim Total As Decimal
                Total = Fee * Fortnightly
                lblChildrenCustomTwoSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Monthly" Then
                Dim Total As Decimal
                Total = Fee * Monthly
                lblChildrenCustomTwoSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Quarterly" Then
                Dim Total As Decimal
                Total = Fee * Quarterly
                lblChildrenCustomTwoSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomTwo.Text = "6 Monthly" Then
                Dim Total As Decimal
                ' Two payments a year.
                Total = Fee * SixMonthly
                lblChildrenCustomTwoSubTotal.Text = (Format(Total, "#,###.00")).ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Annually" Then
                Dim Total As Decimal
                Total = Fee * Annually
                lblChildrenCustomTwoSubTotal.Text = (Format(Total, "#,###.00")).ToString
            End If
            Catch ex As OverflowException
                ' The oversized text stays in the box after this message. Every further keystroke
                ' that keeps the value too large shows the message again, and the label keeps its
                ' last good subtotal.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenCustomTwoValue.Focus()
            End Try

        End If
    End Sub

End Class
