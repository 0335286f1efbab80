Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Transport Controls ***************************************
    '1. Repayments
    Private Sub cboRepaymentsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRepaymentsPP.SelectedIndexChanged
        ' Runs when the pay period changes. An empty box is set to "0" first because IsNumeric("")
        ' is False. Without this, picking a period before typing an amount would raise the
        ' numbers-only message. Setting Text here does not raise KeyUp, which only comes from key
        ' presses.
        If txtRepaymentsValue.Text = "" Then
            txtRepaymentsValue.Text = "0"
        End If
        ' A non-numeric amount stops before any calculation, so the label keeps its previous
        ' total.
        If Not IsNumeric(txtRepaymentsValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRepaymentsValue.Focus()
            Exit Sub
        Else
            Dim rpv As Decimal
            ' The Try covers the text conversion and every multiplication, so an overflow from
            ' either lands in the same Catch. An entry such as "1e40" passes IsNumeric because it
            ' reads as a Double, but it is beyond the Decimal range of about 7.9e28, so the
            ' conversion throws and the smaller-value message is shown. Only OverflowException is
            ' caught; any other exception leaves this handler unhandled.
            Try
            ' Reached only after IsNumeric has accepted the text, so the implicit
            ' string-to-Decimal conversion works on a numeric entry.
            rpv = txtRepaymentsValue.Text
            ' The period is matched on the exact combo text, case included. If nothing is selected
            ' or the text matches none of these six, no branch runs. The label then keeps whatever
            ' total it showed before.
            If cboRepaymentsPP.Text = "Weekly" Then
                Dim intActual As Decimal
                ' Each branch declares its own intActual, scoped to that branch, and the result is
                ' the entry multiplied by the factor for the chosen period. The six branches
                ' differ only in that factor, so a new period means a new ElseIf here and the same
                ' ElseIf in every other handler in this class.
                intActual = rpv * Weekly
                ' "#,###.00" groups thousands and always shows two decimals. For example, 25
                ' weekly is 25 * 52 = 1300, shown as "1,300.00".
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = rpv * Fortnightly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = rpv * Monthly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = rpv * Quarterly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                ' Paid twice a year, so the factor is 2. This period has no named constant, so a
                ' change to its factor has to be made in this literal in every handler.
                intActual = rpv * SixMonthly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Annually" Then
                Dim intActual As Decimal
                ' Annually is 1, so the amount entered is already the yearly figure.
                intActual = rpv * Annually
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' The label is assigned only after a successful multiplication. When the
                ' conversion or the product overflows, the label still shows the last total that
                ' was computed, and focus goes back to the amount box so the entry can be
                ' shortened.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtRepaymentsValue.Focus()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Recalculates on every key release so the yearly total follows the typing. Unlike the period
    ''' handler, an emptied box is treated as an error. It is refilled with "0", the user is told,
    ''' and the total is reset before leaving.
    ''' </summary>
    Private Sub txtRepaymentsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRepaymentsValue.KeyUp
        ' KeyUp is raised for every key released while the box has focus, including arrows, Shift
        ' and Home, so the total is recalculated even when the text has not changed. Backspacing
        ' the last digit leaves "" and lands in this branch when that key is released.
        If txtRepaymentsValue.Text = "" Then
            txtRepaymentsValue.Text = "0"
            MsgBox("Please supply a value for repayments value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Set directly because the method exits before the calculation below would refresh the
            ' label.
            lblRepaymentsSubTotal.Text = "0.00"
            txtRepaymentsValue.Focus()
            ' Selecting the refilled "0" means the next digit typed replaces it, so typing 5 gives
            ' "5" rather than "05".
            txtRepaymentsValue.SelectAll()
            Exit Sub
        End If
        ' A non-numeric entry stops here with a message. The label keeps its previous total until
        ' the text is a number again.
        If Not IsNumeric(txtRepaymentsValue.Text) Then
            ' MsgBox is modal, so a stray letter interrupts typing at once. The bad character
            ' stays in the box, and each later key release, an arrow key for example, raises this
            ' message again until the text is numeric.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Returns the cursor to the amount box once the message box closes, so the user can
            ' correct the entry.
            txtRepaymentsValue.Focus()
            Exit Sub
        Else
            Dim rpv As Decimal
            Try
            ' The implicit String-to-Decimal assignment is allowed only with Option Strict Off. It
            ' follows the current culture, as IsNumeric does, so where the comma is the group
            ' separator "1,200" passes the check and converts to 1200.
            rpv = txtRepaymentsValue.Text
            ' The period combo is read again on each key release. Because of this, the amount and
            ' the period can be set in either order, and the label reflects both once each has
            ' been set. While no period is chosen, typing changes nothing on screen.
            If cboRepaymentsPP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = rpv * Weekly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = rpv * Fortnightly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = rpv * Monthly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = rpv * Quarterly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = rpv * SixMonthly
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboRepaymentsPP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = rpv * Annually
                ' The "#,###.00" mask rounds for display only. A product of 12.3456 is shown as
                ' "12.35". The leading "#" drops a zero before the decimal point, so a product of
                ' 0.5 is shown as ".50", and a negative product keeps its minus sign, as in
                ' "-12.35".
                lblRepaymentsSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtRepaymentsValue.Focus()
            End Try
        End If
    End Sub

    '2. Public Transport
    Private Sub cboPublicTransportPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPublicTransportPP.SelectedIndexChanged
        ' Public transport period handler. It follows the same rules as the repayments period
        ' handler: an empty amount becomes "0", a non-numeric amount stops with a message, and
        ' unmatched period text leaves the label unchanged.
        If txtPublicTransportValue.Text = "" Then
            ' After this refill the calculation multiplies zero, and the format mask shows that as
            ' ".00". The key handler writes "0.00" for an emptied box instead. So the same zero
            ' amount can show either text, depending on which handler ran last.
            txtPublicTransportValue.Text = "0"
        End If
        If Not IsNumeric(txtPublicTransportValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPublicTransportValue.Focus()
            Exit Sub
        Else
            Dim ptv As Decimal
            Try
            ' Each amount box, period combo and subtotal label form a set, and a handler writes
            ' only to the label of its own set. Public transport therefore never changes the
            ' repayments total, and the two are kept apart by control names alone.
            ptv = txtPublicTransportValue.Text
            If cboPublicTransportPP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = ptv * Weekly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = ptv * Fortnightly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = ptv * Monthly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = ptv * Quarterly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = ptv * SixMonthly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = ptv * Annually
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPublicTransportValue.Focus()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Public transport key handler. It follows the same rules as the repayments key handler: an
    ''' emptied box is refilled with "0" and its total reset to "0.00", and a non-numeric entry
    ''' leaves the old total showing.
    ''' </summary>
    Private Sub txtPublicTransportValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPublicTransportValue.KeyUp
        If txtPublicTransportValue.Text = "" Then
            txtPublicTransportValue.Text = "0"
            MsgBox("Please supply a value for public transport value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The label is reset together with the refilled "0", so the box and its total agree
            ' before the method exits, even though the calculation further down is skipped.
            lblPublicTransportSubTotal.Text = "0.00"
            txtPublicTransportValue.Focus()
            txtPublicTransportValue.SelectAll()
            Exit Sub
        End If
        ' A lone "-" or "." fails IsNumeric. Starting a negative or fractional entry with that
        ' character therefore raises this message before any digits have been typed. Once digits
        ' follow, "-20" or ".5" pass the check.
        If Not IsNumeric(txtPublicTransportValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPublicTransportValue.Focus()
            Exit Sub
        Else
            Dim ptv As Decimal
            Try
            ' IsNumeric accepts a leading minus sign, so a negative entry reaches this point and
            ' yields a negative subtotal. No branch rejects values below zero.
            ptv = txtPublicTransportValue.Text
            If cboPublicTransportPP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = ptv * Weekly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = ptv * Fortnightly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = ptv * Monthly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = ptv * Quarterly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = ptv * SixMonthly
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboPublicTransportPP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = ptv * Annually
                lblPublicTransportSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPublicTransportValue.Focus()
            End Try
        End If
    End Sub

    '3. Transport Category One
    Private Sub cboTransportCatOnePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransportCatOnePP.SelectedIndexChanged
        ' Category one period handler, with the same rules as the repayments period handler.
        If txtTransportCatOneValue.Text = "" Then
            txtTransportCatOneValue.Text = "0"
        End If
        If Not IsNumeric(txtTransportCatOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtTransportCatOneValue.Focus()
            Exit Sub
        Else
            Dim tovalue As Decimal
            Try
            ' tovalue is a local variable. The category two and clothing handlers use the same
            ' name, each in its own method, so the handlers share no state apart from the form's
            ' controls and the period factors.
            tovalue = txtTransportCatOneValue.Text
            If cboTransportCatOnePP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = tovalue * Weekly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = tovalue * Fortnightly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * Monthly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = tovalue * Quarterly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * SixMonthly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = tovalue * Annually
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' Focus goes back to this category's amount box, not to the combo that raised the
                ' event, because the amount is the input that has to change to stop the overflow.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtTransportCatOneValue.Focus()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Category one key handler, with the same rules as the repayments key handler, including the
    ''' reset to "0.00" on an emptied box.
    ''' </summary>
    Private Sub txtTransportCatOneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransportCatOneValue.KeyUp
        If txtTransportCatOneValue.Text = "" Then
            txtTransportCatOneValue.Text = "0"
            MsgBox("Please supply a value for categorie one value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblTransportCatOneSubTotal.Text = "0.00"
            txtTransportCatOneValue.Focus()
            txtTransportCatOneValue.SelectAll()
            Exit Sub
        End If
        ' Pasting with the mouse raises no KeyUp, so pasted text is checked only at the next key
        ' release in this box or at the next change of period. Ctrl+V does raise KeyUp when its
        ' keys are released.
        If Not IsNumeric(txtTransportCatOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtTransportCatOneValue.Focus()
            Exit Sub
        Else
            Dim tovalue As Decimal
            Try
            tovalue = txtTransportCatOneValue.Text
            ' If the period was changed since the last key press, this recalculation uses the new
            ' period and gives the same figure the period handler has already shown, so running
            ' both handlers in any order gives the same label.
            If cboTransportCatOnePP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = tovalue * Weekly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = tovalue * Fortnightly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * Monthly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = tovalue * Quarterly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * SixMonthly
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatOnePP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = tovalue * Annually
                lblTransportCatOneSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtTransportCatOneValue.Focus()
            End Try
        End If
    End Sub

    '4. Transport Category Two
    Private Sub cboTransportCatTwoPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransportCatTwoPP.SelectedIndexChanged
        ' Category two period handler, with the same rules as the repayments period handler.
        If txtTransportCatTwoValue.Text = "" Then
            txtTransportCatTwoValue.Text = "0"
        End If
        If Not IsNumeric(txtTransportCatTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtTransportCatTwoValue.Focus()
            Exit Sub
        Else
            Dim tovalue As Decimal
            Try
            tovalue = txtTransportCatTwoValue.Text
            ' Only the first matching branch runs. The six strings are all different, so the order
            ' of the ElseIf branches does not change any result.
            If cboTransportCatTwoPP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = tovalue * Weekly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = tovalue * Fortnightly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * Monthly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = tovalue * Quarterly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * SixMonthly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = tovalue * Annually
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtTransportCatTwoValue.Focus()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Category two key handler, with the same rules as the repayments key handler, including the
    ''' reset to "0.00" on an emptied box.
    ''' </summary>
    Private Sub txtTransportCatTwoValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransportCatTwoValue.KeyUp
        ' A box that holds only spaces is not equal to "" and skips this branch. It then fails
        ' IsNumeric and gets the numbers-only message, so the label keeps its earlier total
        ' instead of being reset to "0.00".
        If txtTransportCatTwoValue.Text = "" Then
            txtTransportCatTwoValue.Text = "0"
            MsgBox("Please supply a value for category two value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblTransportCatTwoSubTotal.Text = "0.00"
            txtTransportCatTwoValue.Focus()
            txtTransportCatTwoValue.SelectAll()
            Exit Sub
        End If
        If Not IsNumeric(txtTransportCatTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtTransportCatTwoValue.Focus()
            Exit Sub
        Else
            Dim tovalue As Decimal
            Try
            tovalue = txtTransportCatTwoValue.Text
            If cboTransportCatTwoPP.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = tovalue * Weekly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = tovalue * Fortnightly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * Monthly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = tovalue * Quarterly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * SixMonthly
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboTransportCatTwoPP.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = tovalue * Annually
                lblTransportCatTwoSubTotal.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtTransportCatTwoValue.Focus()
            End Try
        End If
    End Sub

    'Self and clothing ****************************************
    Private Sub cboSelfClothingShoes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelfClothingShoes.SelectedIndexChanged
        ' Clothing and shoes period handler. An empty amount becomes "0", a non-numeric amount
        ' stops with a message, and unmatched period text leaves the label unchanged. Totals for
        ' this line are recalculated only when the period changes.
        If txtSelfClothingShoes.Text = "" Then
            ' This set uses cboSelfClothingShoes, txtSelfClothingShoes and lblSelfClothingShoes.
            ' These names lack the PP, Value and SubTotal endings of the transport sets, so every
            ' control name must be changed when a transport handler is copied here.
            txtSelfClothingShoes.Text = "0"
        End If
        If Not IsNumeric(txtSelfClothingShoes.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfClothingShoes.Focus()
            Exit Sub
        Else
            Dim tovalue As Decimal
            Try
            ' The conversion and the checks before it work as in the transport handlers, so an
            ' entry that passes IsNumeric but is beyond the Decimal range ends in the Catch below.
            tovalue = txtSelfClothingShoes.Text
            If cboSelfClothingShoes.Text = "Weekly" Then
                Dim intActual As Decimal
                intActual = tovalue * Weekly
                lblSelfClothingShoes.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboSelfClothingShoes.Text = "Fortnightly" Then
                Dim intActual As Decimal
                intActual = tovalue * Fortnightly
                lblSelfClothingShoes.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboSelfClothingShoes.Text = "Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * Monthly
                lblSelfClothingShoes.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboSelfClothingShoes.Text = "Quarterly" Then
                Dim intActual As Decimal
                intActual = tovalue * Quarterly
                lblSelfClothingShoes.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboSelfClothingShoes.Text = "6 Monthly" Then
                Dim intActual As Decimal
                intActual = tovalue * SixMonthly
                lblSelfClothingShoes.Text = Format(intActual, "#,###.00").ToString
            ElseIf cboSelfClothingShoes.Text = "Annually" Then
                Dim intActual As Decimal
                intActual = tovalue * Annually
                lblSelfClothingShoes.Text = Format(intActual, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' After an overflow, lblSelfClothingShoes keeps its earlier total, and focus
                ' returns to the clothing amount box.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSelfClothingShoes.Focus()
            End Try
        End If
    End Sub

End Class
