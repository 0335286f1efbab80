Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Insurance Event Handlers"

    ''' <summary>
    ''' Recalculates the yearly insurance total when the payment period changes.
    ''' </summary>
    Private Sub cmbInsurancePP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInsurancePP.SelectedIndexChanged

        ' The total starts at zero and is written to the label only inside a matching period
        ' branch, so combo text that matches no branch never changes the label.
        Dim decInsuranceTotal As Decimal

        ' An empty box is treated as zero here without a warning, so picking a period before
        ' typing an amount shows a zero total. The "0" is also written back into the box.
        If Me.txtInsuranceValue.Text = "" Then Me.txtInsuranceValue.Text = "0"

        ' IsNumeric accepts negative amounts such as "-5", and the multiplied total then shows as
        ' a negative figure. It rejects text like "12a", which CDec could not convert.
        If (Not IsNumeric(Me.txtInsuranceValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Focus goes back to the box so the entry can be corrected. The label keeps its last
            ' total.
            Me.txtInsuranceValue.Focus()
            Exit Sub
        End If

        ' Only OverflowException is caught. It comes from CDec when the text is beyond the Decimal
        ' range, or from a product beyond it. Any other exception is not handled here.
        Try
        ' CDec runs only after IsNumeric has accepted the text. Without that check, non-numeric
        ' input would throw here.
        Dim decInsuranceValue As Decimal = CDec(Me.txtInsuranceValue.Text)

        ' The combo text must equal one of these six strings. Any other text leaves the label
        ' showing its previous total.
        If Me.cmbInsurancePP.Text = "Weekly" Then
            decInsuranceTotal = decInsuranceValue * Weekly

            ' Decimal keeps cents exact. The "#,###.00" pattern adds thousand separators and two
            ' decimals, so 25 weekly shows 1,300.00. Totals under one have no leading digit: 0.5
            ' paid annually shows .50, and zero shows .00.
            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Fortnightly" Then
            ' Each branch reads the combo text at the moment of the event, so the total pairs the
            ' current box amount with the period just chosen.
            decInsuranceTotal = decInsuranceValue * Fortnightly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Monthly" Then
            decInsuranceTotal = decInsuranceValue * Monthly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Quarterly" Then
            decInsuranceTotal = decInsuranceValue * Quarterly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "6 Monthly" Then
            ' "6 Monthly" has no named constant. The 2 here is its number of payments per year.
            decInsuranceTotal = decInsuranceValue * SixMonthly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Annually" Then

            decInsuranceTotal = decInsuranceValue * Annually

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' After an overflow the label keeps the total it showed before this event, because the
            ' assignment inside the Try never ran.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtInsuranceValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates the yearly insurance total as the amount is typed.
    ''' </summary>
    Private Sub txtInsuranceValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInsuranceValue.KeyUp

        ' This handler uses the same period strings and multipliers as the combo handler above, so
        ' a change to the insurance mapping has to be made in both.
        Dim decInsuranceTotal As Decimal

        ' KeyUp fires on every key release, so deleting the last character with Backspace ends up
        ' here. The box is refilled with "0", a warning is shown and the label is reset to "0.00".
        If Me.txtInsuranceValue.Text = "" Then
            ' Assigning Text in code does not raise KeyUp, so writing "0" here does not re-enter
            ' this handler or repeat the warning.
            Me.txtInsuranceValue.Text = "0"

            MsgBox("Please supply a value for insurance rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The literal "0.00" differs from the ".00" that formatting a zero total gives, so an
            ' emptied box and a typed 0 show different label text.
            Me.lblInsuranceSub.Text = "0.00"
            Me.txtInsuranceValue.Focus()
            ' Selecting the "0" lets the next key replace it: typing 5 gives "5" rather than "05".
            Me.txtInsuranceValue.SelectAll()
            Exit Sub
        End If

        ' When a key makes the text non-numeric, for example "12" becomes "12a", the label keeps
        ' the total computed for "12" on the previous key release.
        If (Not IsNumeric(Me.txtInsuranceValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtInsuranceValue.Focus()
            Exit Sub
        End If

        ' A long run of digits can pass IsNumeric yet be beyond the Decimal range. It then lands
        ' in the overflow catch instead of updating the label.
        Try
        ' This runs on every key release, so the label follows the box while typing. Typing 12
        ' first shows the total for 1, then the total for 12.
        Dim decInsuranceValue As Decimal = CDec(Me.txtInsuranceValue.Text)

        ' The match is on exact strings. If the combo text is none of the six, the label does not
        ' follow the typing and keeps its last figure.
        If Me.cmbInsurancePP.Text = "Weekly" Then
            decInsuranceTotal = decInsuranceValue * Weekly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Fortnightly" Then
            decInsuranceTotal = decInsuranceValue * Fortnightly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Monthly" Then
            decInsuranceTotal = decInsuranceValue * Monthly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "Quarterly" Then
            decInsuranceTotal = decInsuranceValue * Quarterly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString

        ElseIf Me.cmbInsurancePP.Text = "6 Monthly" Then
            decInsuranceTotal = decInsuranceValue * SixMonthly

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString


        ElseIf Me.cmbInsurancePP.Text = "Annually" Then
            decInsuranceTotal = decInsuranceValue * Annually

            Me.lblInsuranceSub.Text = Format(decInsuranceTotal, "#,###.00").ToString


        End If
        Catch ex As OverflowException
            ' Focus returns to the box but the oversized text stays. Any key released while it is
            ' still too large shows this message again.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtInsuranceValue.Focus()
        End Try

    End Sub


#End Region

#Region "Garden Event Handlers"

    ''' <summary>
    ''' Recalculates the yearly garden total when the payment period changes, using the same rules
    ''' as the insurance handler.
    ''' </summary>
    Private Sub cmbGardenPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGardenPP.SelectedIndexChanged

        ' This handler follows the insurance period handler step for step, but reads
        ' txtGardenValue and writes lblGardenSub.
        Dim decGardenTotal As Decimal

        ' Writing "0" in code raises no KeyUp, so the garden empty-box warning is not shown on
        ' this path and the total simply becomes zero.
        If Me.txtGardenValue.Text = "" Then Me.txtGardenValue.Text = "0"

        ' A rejected amount leaves lblGardenSub at its last total, even though the period has now
        ' changed, so label and combo can disagree until the amount is fixed.
        If (Not IsNumeric(Me.txtGardenValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtGardenValue.Focus()
            Exit Sub
        End If

        Try
        ' The conversion runs only after the numeric check, so within this Try the expected
        ' failure is overflow.
        Dim decGardenValue As Decimal = CDec(Me.txtGardenValue.Text)

        ' Every branch differs only in its multiplier. A new period needs a combo item and a
        ' branch here and in txtGardenValue_KeyUp.
        If Me.cmbGardenPP.Text = "Weekly" Then
            decGardenTotal = decGardenValue * Weekly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Fortnightly" Then
            decGardenTotal = decGardenValue * Fortnightly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Monthly" Then
            decGardenTotal = decGardenValue * Monthly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Quarterly" Then
            decGardenTotal = decGardenValue * Quarterly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "6 Monthly" Then
            decGardenTotal = decGardenValue * SixMonthly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Annually" Then

            decGardenTotal = decGardenValue * Annually

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' On overflow lblGardenSub keeps its previous total, as in the insurance handlers.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGardenValue.Focus()
        End Try


    End Sub

    ''' <summary>
    ''' Recalculates the yearly garden total as the amount is typed. An empty box gets the same
    ''' reset and warning as insurance.
    ''' </summary>
    Private Sub txtGardenValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGardenValue.KeyUp

        ' The early exits below never reach a branch, so only the empty case resets the label, and
        ' it resets it to "0.00".
        Dim decGardenTotal As Decimal

        If Me.txtGardenValue.Text = "" Then
            Me.txtGardenValue.Text = "0"

            ' The message names garden rates. The supermarket and fruit and vegetables handlers
            ' use their own wording for the same case.
            MsgBox("Please supply a value for garden rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Me.lblGardenSub.Text = "0.00"
            Me.txtGardenValue.Focus()
            ' The "0" is selected so the next keystroke replaces it instead of being appended
            ' after it.
            Me.txtGardenValue.SelectAll()
            Exit Sub
        End If

        ' A non-numeric entry shows this message on each key release until it is corrected,
        ' because every release runs the check again.
        If (Not IsNumeric(Me.txtGardenValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtGardenValue.Focus()
            Exit Sub
        End If

        Try
        ' Each key release converts the whole box again, so typing 150 computes totals for 1, 15
        ' and 150 in turn.
        Dim decGardenValue As Decimal = CDec(Me.txtGardenValue.Text)

        ' The period comes from cmbGardenPP.Text as it stands. A period changed later is handled
        ' by cmbGardenPP_SelectedIndexChanged using the same amount.
        If Me.cmbGardenPP.Text = "Weekly" Then
            decGardenTotal = decGardenValue * Weekly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Fortnightly" Then
            decGardenTotal = decGardenValue * Fortnightly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Monthly" Then
            decGardenTotal = decGardenValue * Monthly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "Quarterly" Then
            decGardenTotal = decGardenValue * Quarterly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString

        ElseIf Me.cmbGardenPP.Text = "6 Monthly" Then
            decGardenTotal = decGardenValue * SixMonthly

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString


        ElseIf Me.cmbGardenPP.Text = "Annually" Then
            decGardenTotal = decGardenValue * Annually

            Me.lblGardenSub.Text = Format(decGardenTotal, "#,###.00").ToString


        End If
        Catch ex As OverflowException
            ' Focus returns to the garden box with the oversized text still in it, and the label
            ' keeps its previous total.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGardenValue.Focus()
        End Try

    End Sub

#End Region

#Region "Supermarket Event Handlers"

    ''' <summary>
    ''' Recalculates the yearly supermarket total when the payment period changes. An empty amount
    ''' counts as zero.
    ''' </summary>
    Private Sub cmbSupermarketPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSupermarketPP.SelectedIndexChanged

        ' The structure matches the insurance and garden period handlers, applied to
        ' txtSupermarketValue and lblSupermarketSub.
        Dim decSupermarketTotal As Decimal

        ' Filling the box with "0" ahead of the numeric check means an empty box passes it and
        ' gives a zero total.
        If Me.txtSupermarketValue.Text = "" Then Me.txtSupermarketValue.Text = "0"

        If (Not IsNumeric(Me.txtSupermarketValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtSupermarketValue.Focus()
            Exit Sub
        End If

        Try
        ' CDec accepts the same text IsNumeric approved, including a thousands separator, so
        ' "1,200" becomes 1200 before it is multiplied.
        Dim decSupermarketValue As Decimal = CDec(Me.txtSupermarketValue.Text)

        If Me.cmbSupermarketPP.Text = "Weekly" Then
            ' Decimal multiplication keeps the cents exact. Only the label text is rounded, to two
            ' places, by the format pattern.
            decSupermarketTotal = decSupermarketValue * Weekly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Fortnightly" Then
            decSupermarketTotal = decSupermarketValue * Fortnightly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Monthly" Then
            decSupermarketTotal = decSupermarketValue * Monthly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Quarterly" Then
            decSupermarketTotal = decSupermarketValue * Quarterly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "6 Monthly" Then
            decSupermarketTotal = decSupermarketValue * SixMonthly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Annually" Then

            decSupermarketTotal = decSupermarketValue * Annually

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' The overflow message leaves the supermarket amount in place for the user to shorten.
            ' No total is written.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSupermarketValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates the yearly supermarket total as the amount is typed. An empty box gets the same
    ''' reset and warning as insurance.
    ''' </summary>
    Private Sub txtSupermarketValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSupermarketValue.KeyUp

        ' The total is used only inside a matching branch. The empty and non-numeric exits leave
        ' it unused.
        Dim decSupermarketTotal As Decimal

        ' Clearing the box with Backspace lands here on the key release, so the warning appears as
        ' soon as the last digit is removed.
        If Me.txtSupermarketValue.Text = "" Then
            Me.txtSupermarketValue.Text = "0"

            MsgBox("Please supply a value for the supermarket section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            Me.lblSupermarketSub.Text = "0.00"
            Me.txtSupermarketValue.Focus()
            Me.txtSupermarketValue.SelectAll()
            Exit Sub
        End If

        If (Not IsNumeric(Me.txtSupermarketValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtSupermarketValue.Focus()
            Exit Sub
        End If

        ' Only overflow is caught, as in the other handlers. The numeric check above has already
        ' turned away text that cannot be converted.
        Try
        Dim decSupermarketValue As Decimal = CDec(Me.txtSupermarketValue.Text)

        ' Unmatched combo text leaves lblSupermarketSub unchanged while the amount is typed.
        If Me.cmbSupermarketPP.Text = "Weekly" Then
            decSupermarketTotal = decSupermarketValue * Weekly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Fortnightly" Then
            decSupermarketTotal = decSupermarketValue * Fortnightly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Monthly" Then
            decSupermarketTotal = decSupermarketValue * Monthly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "Quarterly" Then
            decSupermarketTotal = decSupermarketValue * Quarterly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString

        ElseIf Me.cmbSupermarketPP.Text = "6 Monthly" Then
            decSupermarketTotal = decSupermarketValue * SixMonthly

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString


        ElseIf Me.cmbSupermarketPP.Text = "Annually" Then
            decSupermarketTotal = decSupermarketValue * Annually

            Me.lblSupermarketSub.Text = Format(decSupermarketTotal, "#,###.00").ToString


        End If
        Catch ex As OverflowException
            ' After overflow the label still shows the total from the last amount that converted
            ' and multiplied without error.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSupermarketValue.Focus()
        End Try

    End Sub

#End Region

#Region "Fruit & Veg Event Handlers"

    ''' <summary>
    ''' Recalculates the yearly fruit and vegetables total when the payment period changes. An empty
    ''' amount counts as zero.
    ''' </summary>
    Private Sub cmbFruitVegetablesPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFruitVegetablesPP.SelectedIndexChanged

        ' The fruit and vegetables period handler repeats the insurance logic, using
        ' txtFruitVegetablesValue and lblFruitVegetablesSub.
        Dim decFruitVegTotal As Decimal

        ' The zero written here is what the total is then computed from, so choosing a period on
        ' an empty row shows a zero total.
        If Me.txtFruitVegetablesValue.Text = "" Then Me.txtFruitVegetablesValue.Text = "0"

        If (Not IsNumeric(Me.txtFruitVegetablesValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtFruitVegetablesValue.Focus()
            Exit Sub
        End If

        Try
        ' The amount is read from the box each time. Nothing is cached between events, so the
        ' label always reflects the box text at that moment.
        Dim decFruitVegValue As Decimal = CDec(Me.txtFruitVegetablesValue.Text)

        If Me.cmbFruitVegetablesPP.Text = "Weekly" Then
            decFruitVegTotal = decFruitVegValue * Weekly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Fortnightly" Then
            decFruitVegTotal = decFruitVegValue * Fortnightly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Monthly" Then
            decFruitVegTotal = decFruitVegValue * Monthly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Quarterly" Then
            decFruitVegTotal = decFruitVegValue * Quarterly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "6 Monthly" Then
            decFruitVegTotal = decFruitVegValue * SixMonthly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Annually" Then
            ' The Annually branch multiplies by its own constant, just as the other five do.
            ' Changing that constant changes this total and every other Annually total in these
            ' handlers.
            decFruitVegTotal = decFruitVegValue * Annually

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' The label keeps its previous value when the amount or product is too large for
            ' Decimal.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFruitVegetablesValue.Focus()
        End Try


    End Sub

    ''' <summary>
    ''' Recalculates the yearly fruit and vegetables total as the amount is typed. An empty box gets
    ''' the same reset and warning as insurance.
    ''' </summary>
    Private Sub txtFruitVegetablesValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFruitVegetablesValue.KeyUp

        ' The empty-box reset below differs from the period handler, which fills in "0" without
        ' showing a warning.
        Dim decFruitVegTotal As Decimal

        If Me.txtFruitVegetablesValue.Text = "" Then
            ' Writing "0" in code does not raise KeyUp again, so the warning below is shown once
            ' per emptying.
            Me.txtFruitVegetablesValue.Text = "0"

            MsgBox("Please supply a value for the fruit and vegetables section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The label is reset directly instead of being computed from the zero, so it shows
            ' "0.00" whatever period is selected.
            Me.lblFruitVegetablesSub.Text = "0.00"
            Me.txtFruitVegetablesValue.Focus()
            Me.txtFruitVegetablesValue.SelectAll()
            Exit Sub
        End If

        If (Not IsNumeric(Me.txtFruitVegetablesValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtFruitVegetablesValue.Focus()
            Exit Sub
        End If

        ' The Try starts after both early exits, so the empty and non-numeric paths never reach
        ' the conversion.
        Try
        Dim decFruitVegValue As Decimal = CDec(Me.txtFruitVegetablesValue.Text)

        If Me.cmbFruitVegetablesPP.Text = "Weekly" Then
            decFruitVegTotal = decFruitVegValue * Weekly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Fortnightly" Then
            decFruitVegTotal = decFruitVegValue * Fortnightly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Monthly" Then
            decFruitVegTotal = decFruitVegValue * Monthly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "Quarterly" Then
            decFruitVegTotal = decFruitVegValue * Quarterly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString

        ElseIf Me.cmbFruitVegetablesPP.Text = "6 Monthly" Then
            decFruitVegTotal = decFruitVegValue * SixMonthly

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString


        ElseIf Me.cmbFruitVegetablesPP.Text = "Annually" Then
            ' The Annually branch is the last one checked. Text matching none of the six leaves
            ' the fruit and vegetables total as it was.
            decFruitVegTotal = decFruitVegValue * Annually

            Me.lblFruitVegetablesSub.Text = Format(decFruitVegTotal, "#,###.00").ToString


        End If
        Catch ex As OverflowException
            ' Focus goes back to the box so the oversized amount can be shortened. The next valid
            ' key release recomputes the total.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFruitVegetablesValue.Focus()
        End Try

    End Sub

#End Region

#Region "Butcher Event Handlers"

    ''' <summary>
    ''' Recalculates the yearly butcher total when the payment period changes. The decDinerMeal
    ''' variables hold the butcher amount and its total.
    ''' </summary>
    Private Sub cmbButcherPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbButcherPP.SelectedIndexChanged

        ' The butcher handler keeps the insurance period logic, with txtButcherValue and
        ' lblButcherSub as its box and label.
        Dim decDinerMealTotal As Decimal

        ' An empty butcher amount is filled with "0" without a warning and then goes through the
        ' numeric check like any typed value.
        If Me.txtButcherValue.Text = "" Then Me.txtButcherValue.Text = "0"

        If (Not IsNumeric(Me.txtButcherValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Me.txtButcherValue.Focus()
            Exit Sub
        End If

        Try
        ' The conversion follows the numeric check, so the catch below covers values that are
        ' numeric but beyond the Decimal range.
        Dim decDinerMealValue As Decimal = CDec(Me.txtButcherValue.Text)

        ' The six string comparisons must stay in step with the items in cmbButcherPP, or a
        ' selected period will not update lblButcherSub.
        If Me.cmbButcherPP.Text = "Weekly" Then
            decDinerMealTotal = decDinerMealValue * Weekly

            Me.lblButcherSub.Text = Format(decDinerMealTotal, "#,###.00").ToString

        ElseIf Me.cmbButcherPP.Text = "Fortnightly" Then
            decDinerMealTotal = decDinerMealValue * Fortnightly

            Me.lblButcherSub.Text = Format(decDinerMealTotal, "#,###.00").ToString

        ElseIf Me.cmbButcherPP.Text = "Monthly" Then
            decDinerMealTotal = decDinerMealValue * Monthly

            Me.lblButcherSub.Text = Format(decDinerMealTotal, "#,###.00").ToString

        ElseIf Me.cmbButcherPP.Text = "Quarterly" Then
            decDinerMealTotal = decDinerMealValue * Quarterly

            Me.lblButcherSub.Text = Format(decDinerMealTotal, "#,###.00").ToString

        ElseIf Me.cmbButcherPP.Text = "6 Monthly" Then
            decDinerMealTotal = decDinerMealValue * SixMonthly

            Me.lblButcherSub.Text = Format(decDinerMealTotal, "#,###.00").ToString


        ElseIf Me.cmbButcherPP.Text = "Annually" Then
            ' Annually is the last period checked. Any other combo text leaves lblButcherSub
            ' showing its previous total.
            decDinerMealTotal = decDinerMealValue * Annually

            Me.lblButcherSub.Text = Format(decDinerMealTotal, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' The butcher total is not written on overflow. The box keeps the oversized amount and
            ' gets focus back.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtButcherValue.Focus()
        End Try

    End Sub

#End Region

End Class
