Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ' ReSharper disable RedundantAssignment
    ' ReSharper disable ConvertToConstant.Local
    ' ReSharper disable UnusedVariable
    Private Sub txtMobilePhoneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobilePhoneValue.KeyUp
        ' Only one of the six period results below is assigned on any call, chosen by the combo
        ' text. The other five stay at zero and are discarded when the handler returns, so nothing
        ' carries over between keystrokes.
        Dim amount As Decimal
        Dim weeklyAmount As Decimal
        Dim fortnightlyAmount As Decimal
        Dim monthlyAmount As Decimal
        Dim quarterlyAmount As Decimal
        Dim half_yearlyAmount As Decimal
        Dim annualAmount As Decimal

        ' Local periods-per-year factors. half_years covers the "6 Monthly" option.
        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        ' With a factor of 1 the annual product can never exceed the Decimal range. On that branch
        ' only CDec itself can raise the overflow.
        Const year As Decimal = 1

        ' KeyUp fires on every key, so deleting the last digit brings up this warning at once and
        ' puts "0" back in the box. This test runs before IsNumeric because an empty string fails
        ' IsNumeric and would get the "numbers only" message instead.
        If txtMobilePhoneValue.Text = "" Then
            ' Assigning Text raises TextChanged, not KeyUp, so this handler does not run again for
            ' the "0".
            txtMobilePhoneValue.Text = "0"
            ' Adding two MsgBoxStyle values yields an Integer, so CType turns the sum back into
            ' MsgBoxStyle; without it the call does not compile under Option Strict.
            MsgBox("Please supply a value for mobile phone rates", CType(MsgBoxStyle.Exclamation + _
                    MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - Form error")
            ' Exit Sub follows, so the If chain never runs on the new "0". Without this explicit
            ' reset, the label would keep the subtotal of the amount just deleted.
            lblMobilePhoneSub.Text = "0.00"
            txtMobilePhoneValue.Focus()
            ' Selecting the "0" means the next digit typed replaces it. Typing 7 then gives "7"
            ' rather than "07".
            txtMobilePhoneValue.SelectAll()
            Exit Sub
        End If

        ' Only text that passes IsNumeric reaches CDec below.
        If Not IsNumeric(txtMobilePhoneValue.Text) Then
            ' The label is not touched on this path, so it keeps the subtotal from the last valid
            ' entry. IsNumeric accepts a leading sign, so "-5" passes this test and reaches the
            ' multiplication.
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            ' Focus returns the caret to the box so the entry can be corrected straight away.
            txtMobilePhoneValue.Focus()
            ' Leaving before the Try keeps text such as "12a" away from CDec, which would
            ' otherwise throw a cast error that the OverflowException Catch does not handle.
            Exit Sub
        End If

        ' The Try opens before CDec as well as the multiplications. Text that passes IsNumeric but
        ' is beyond the Decimal range, such as a run of thirty-five nines, throws
        ' OverflowException during conversion and ends in the same Catch.
        Try
        ' Decimal keeps cents exact through the multiplication, e.g. 19.99 * 52 = 1039.48 with no
        ' rounding drift.
        amount = CDec(txtMobilePhoneValue.Text)

        ' The period is matched on the combo's text, so these six strings must stay identical to
        ' the combo items. Any other text, including no selection, leaves the label as it was.
        If cmbMobilePhonePP.Text = "Weekly" Then
            ' An entry above about 1.5E27 pushes amount * weeks past the Decimal range and raises
            ' OverflowException.
            weeklyAmount = amount * weeks
            ' "#,###.00" drops the leading zero, so a zero total shows as ".00", while the reset
            ' paths write "0.00". 1234.5 weekly gives 1234.5 * 52 = 64194, shown as "64,194.00".
            lblMobilePhoneSub.Text = Format(weeklyAmount, "#,###.00").ToString
        ElseIf cmbMobilePhonePP.Text = "Fortnightly" Then
            ' 12.5 fortnightly gives 12.5 * 26 = 325, shown as "325.00".
            fortnightlyAmount = amount * fortnights
            lblMobilePhoneSub.Text = Format(fortnightlyAmount, "#,###.00").ToString
        ElseIf cmbMobilePhonePP.Text = "Monthly" Then
            ' 0.333 monthly gives 3.996. The format rounds only the displayed text to "4.00", so
            ' the label holds the rounded figure, not the exact product.
            monthlyAmount = amount * months
            lblMobilePhoneSub.Text = Format(monthlyAmount, "#,###.00").ToString
        ElseIf cmbMobilePhonePP.Text = "Quarterly" Then
            ' 2500 quarterly gives 10000. The "," in the format inserts the group separator, so
            ' the label reads "10,000.00".
            quarterlyAmount = amount * quarters
            lblMobilePhoneSub.Text = Format(quarterlyAmount, "#,###.00").ToString
        ElseIf cmbMobilePhonePP.Text = "6 Monthly" Then
            ' "6 Monthly" is the half-yearly period: 150 twice a year gives "300.00".
            half_yearlyAmount = amount * half_years
            lblMobilePhoneSub.Text = Format(half_yearlyAmount, "#,###.00").ToString
        ElseIf cmbMobilePhonePP.Text = "Annually" Then
            ' Annual amounts are multiplied by 1, so 500 shows as "500.00".
            annualAmount = amount * year
            ' A blank combo or unlisted text skips every branch, so the label keeps its previous
            ' figure even though the amount was parsed.
            lblMobilePhoneSub.Text = Format(annualAmount, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' A single MsgBoxStyle value needs no CType, unlike the sums above. The label is
            ' assigned only after a product succeeds, so on overflow it still shows the previous
            ' subtotal.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Only Focus is called here, not SelectAll, so the oversized text stays in the box for
            ' the user to shorten.
            txtMobilePhoneValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the partner subtotal when the period changes, using the amount already in the
    ''' box.
    ''' </summary>
    Private Sub cmbMobilePhonePartnerPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMobilePhonePartnerPP.SelectedIndexChanged
        ' This handler reads the amount from the text box and the period from its own combo. The
        ' partner KeyUp handler does the reverse and writes the same label, so the label shows
        ' whichever of the two ran last.
        Dim amount1 As Decimal
        Dim weeklyAmount1 As Decimal
        Dim fortnightlyAmount1 As Decimal
        Dim monthlyAmount1 As Decimal
        Dim quarterlyAmount1 As Decimal
        Dim half_yearlyAmount1 As Decimal
        Dim annualAmount1 As Decimal

        ' Each handler declares its own copy of these factors. A change to a periods-per-year
        ' value has to be made in every handler to keep the subtotals consistent.
        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        ' Unlike the KeyUp handler, this handler sets a blank box to "0" with no warning, and the
        ' subtotal becomes zero, shown as ".00".
        If txtMobilePhonePartnerValue.Text = "" Then
            ' Assigning Text raises TextChanged, not KeyUp, so the partner KeyUp warning does not
            ' appear. The zero then runs through the If chain and the label shows ".00", not the
            ' "0.00" that the KeyUp reset writes.
            Me.txtMobilePhonePartnerValue.Text = "0"
        End If
        ' On non-numeric text the label keeps its previous subtotal.
        If Not IsNumeric(txtMobilePhonePartnerValue.Text) Then
            ' On this path the combo has already changed but the label still reflects the old
            ' period, until a valid amount is entered.
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtMobilePhonePartnerValue.Focus()
            Exit Sub
        End If

        Try
        amount1 = CDec(txtMobilePhonePartnerValue.Text)

        If cmbMobilePhonePartnerPP.Text = "Weekly" Then
            ' A negative entry passes IsNumeric and keeps its sign: -5 weekly gives -260, shown as
            ' "-260.00".
            weeklyAmount1 = amount1 * weeks
            lblMobilePhonePartnerSub.Text = Format(weeklyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Fortnightly" Then
            fortnightlyAmount1 = amount1 * fortnights
            lblMobilePhonePartnerSub.Text = Format(fortnightlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Monthly" Then
            monthlyAmount1 = amount1 * months
            lblMobilePhonePartnerSub.Text = Format(monthlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Quarterly" Then
            quarterlyAmount1 = amount1 * quarters
            lblMobilePhonePartnerSub.Text = Format(quarterlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "6 Monthly" Then
            half_yearlyAmount1 = amount1 * half_years
            lblMobilePhonePartnerSub.Text = Format(half_yearlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Annually" Then
            annualAmount1 = amount1 * year
            ' 1200 annually stays 1200, shown as "1,200.00".
            lblMobilePhonePartnerSub.Text = Format(annualAmount1, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' Decimal tops out near 7.9E28, so the monthly branch overflows for amounts above
            ' about 6.6E27 and the quarterly branch above about 2E28.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtMobilePhonePartnerValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the mobile phone KeyUp handler, applied to the partner amount.
    ''' </summary>
    Private Sub txtMobilePhonePartnerValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobilePhonePartnerValue.KeyUp
        ' These locals and the constants below are separate from those in the partner period
        ' handler, even though the names match. The two handlers share only the text box, the
        ' combo and the label.
        Dim amount1 As Decimal
        Dim weeklyAmount1 As Decimal
        Dim fortnightlyAmount1 As Decimal
        Dim monthlyAmount1 As Decimal
        Dim quarterlyAmount1 As Decimal
        Dim half_yearlyAmount1 As Decimal
        Dim annualAmount1 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        If txtMobilePhonePartnerValue.Text = "" Then
            txtMobilePhonePartnerValue.Text = "0"
            ' The box is already reset to "0" before the modal message shows, so the user sees the
            ' restored value while the warning is open.
            MsgBox("Please supply a value for mobile phone partner rates", CType(MsgBoxStyle.Exclamation + _
                    MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - Form error")
            ' Clears the subtotal so it no longer shows a figure for the deleted amount.
            lblMobilePhonePartnerSub.Text = "0.00"
            txtMobilePhonePartnerValue.Focus()
            ' Focus comes before SelectAll so the selection is made in the box that now holds the
            ' caret, ready for the next digit to overwrite the "0".
            txtMobilePhonePartnerValue.SelectAll()
            Exit Sub
        End If
        If Not IsNumeric(txtMobilePhonePartnerValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtMobilePhonePartnerValue.Focus()
            Exit Sub
        End If

        Try
        ' Reaching here means the text passed IsNumeric. Any failure left in CDec is an overflow
        ' from a value too large for Decimal.
        amount1 = CDec(txtMobilePhonePartnerValue.Text)

        If cmbMobilePhonePartnerPP.Text = "Weekly" Then
            ' 30 weekly gives 30 * 52 = 1560, shown as "1,560.00".
            weeklyAmount1 = amount1 * weeks
            lblMobilePhonePartnerSub.Text = Format(weeklyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Fortnightly" Then
            fortnightlyAmount1 = amount1 * fortnights
            lblMobilePhonePartnerSub.Text = Format(fortnightlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Monthly" Then
            monthlyAmount1 = amount1 * months
            lblMobilePhonePartnerSub.Text = Format(monthlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Quarterly" Then
            quarterlyAmount1 = amount1 * quarters
            lblMobilePhonePartnerSub.Text = Format(quarterlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "6 Monthly" Then
            half_yearlyAmount1 = amount1 * half_years
            lblMobilePhonePartnerSub.Text = Format(half_yearlyAmount1, "#,###.00").ToString
        ElseIf cmbMobilePhonePartnerPP.Text = "Annually" Then
            annualAmount1 = amount1 * year
            lblMobilePhonePartnerSub.Text = Format(annualAmount1, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The partner label stays at its last good value, and focus returns to the partner box
            ' rather than the combo.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtMobilePhonePartnerValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the partner period handler, applied to the body corporate amount. A blank box
    ''' becomes "0" with no warning.
    ''' </summary>
    Private Sub cmbBodyCorpPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBodyCorpPP.SelectedIndexChanged
        ' The suffix 2 only separates these names from other handlers; each set lives just for one
        ' call, and the body corporate handlers share no variables with each other.
        Dim amount2 As Decimal
        Dim weeklyAmount2 As Decimal
        Dim fortnightlyAmount2 As Decimal
        Dim monthlyAmount2 As Decimal
        Dim quarterlyAmount2 As Decimal
        Dim half_yearlyAmount2 As Decimal
        Dim annualAmount2 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        If txtBodyCorpValue.Text = "" Then
            ' Writing "0" keeps IsNumeric and CDec from seeing an empty string. Without it, a
            ' period change on a blank box would raise the "numbers only" message instead of
            ' computing a zero subtotal.
            txtBodyCorpValue.Text = "0"
        End If
        If Not IsNumeric(txtBodyCorpValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtBodyCorpValue.Focus()
            Exit Sub
        End If

        Try
        ' Reached only after the blank and numeric checks. At this point the text is either the
        ' user's number or the "0" just written.
        amount2 = CDec(txtBodyCorpValue.Text)

        If cmbBodyCorpPP.Text = "Weekly" Then
            ' 80 weekly gives 80 * 52 = 4160, shown as "4,160.00".
            weeklyAmount2 = amount2 * weeks
            lblBodyCorpSub.Text = Format(weeklyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Fortnightly" Then
            fortnightlyAmount2 = amount2 * fortnights
            lblBodyCorpSub.Text = Format(fortnightlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Monthly" Then
            monthlyAmount2 = amount2 * months
            lblBodyCorpSub.Text = Format(monthlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Quarterly" Then
            quarterlyAmount2 = amount2 * quarters
            lblBodyCorpSub.Text = Format(quarterlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "6 Monthly" Then
            half_yearlyAmount2 = amount2 * half_years
            ' 850 every six months gives 1700, shown as "1,700.00".
            lblBodyCorpSub.Text = Format(half_yearlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Annually" Then
            annualAmount2 = amount2 * year
            lblBodyCorpSub.Text = Format(annualAmount2, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' A Decimal amount times 1 never overflows, so on the Annually branch this Catch is
            ' reached only by a CDec overflow.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtBodyCorpValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the partner KeyUp handler. Blank text resets the label to "0.00" before
    ''' returning.
    ''' </summary>
    Private Sub txtBodyCorpValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBodyCorpValue.KeyUp
        Dim amount2 As Decimal
        Dim weeklyAmount2 As Decimal
        Dim fortnightlyAmount2 As Decimal
        Dim monthlyAmount2 As Decimal
        Dim quarterlyAmount2 As Decimal
        Dim half_yearlyAmount2 As Decimal
        Dim annualAmount2 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        If txtBodyCorpValue.Text = "" Then
            txtBodyCorpValue.Text = "0"
            MsgBox("Please supply a value for body corp rates", CType(MsgBoxStyle.Exclamation + _
                    MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - Form error")
            ' This explicit "0.00" differs from the ".00" the format produces for a zero amount,
            ' so the same zero can show either way depending on which path wrote the label.
            lblBodyCorpSub.Text = "0.00"
            txtBodyCorpValue.Focus()
            ' The "0" is selected so that typing replaces it. The KeyUp for that keystroke then
            ' recomputes the subtotal from the new digit alone.
            txtBodyCorpValue.SelectAll()
            Exit Sub
        End If
        If Not IsNumeric(txtBodyCorpValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtBodyCorpValue.Focus()
            Exit Sub
        End If

        Try
        ' A value such as "1,000" that IsNumeric accepts is also parsed by CDec here, since both
        ' go through the same conversion rules.
        amount2 = CDec(txtBodyCorpValue.Text)

        If cmbBodyCorpPP.Text = "Weekly" Then
            weeklyAmount2 = amount2 * weeks
            lblBodyCorpSub.Text = Format(weeklyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Fortnightly" Then
            fortnightlyAmount2 = amount2 * fortnights
            ' 45 fortnightly gives 45 * 26 = 1170, shown as "1,170.00".
            lblBodyCorpSub.Text = Format(fortnightlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Monthly" Then
            monthlyAmount2 = amount2 * months
            lblBodyCorpSub.Text = Format(monthlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Quarterly" Then
            quarterlyAmount2 = amount2 * quarters
            lblBodyCorpSub.Text = Format(quarterlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "6 Monthly" Then
            half_yearlyAmount2 = amount2 * half_years
            lblBodyCorpSub.Text = Format(half_yearlyAmount2, "#,###.00").ToString
        ElseIf cmbBodyCorpPP.Text = "Annually" Then
            annualAmount2 = amount2 * year
            lblBodyCorpSub.Text = Format(annualAmount2, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The message does not say which limit was hit. For the weekly factor the product
            ' fails above about 1.5E27; for the others the limit scales with 52 divided by the
            ' factor.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtBodyCorpValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Renovations period handler. A blank box becomes "0" with no warning, and non-numeric text
    ''' leaves the label unchanged.
    ''' </summary>
    Private Sub cmbRenovationsPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRenovationsPP.SelectedIndexChanged
        ' This handler runs when the renovations period changes. It takes the amount already
        ' typed, so the period can be picked before or after the amount and the subtotal ends up
        ' the same.
        Dim amount3 As Decimal
        Dim weeklyAmount3 As Decimal
        Dim fortnightlyAmount3 As Decimal
        Dim monthlyAmount3 As Decimal
        Dim quarterlyAmount3 As Decimal
        Dim half_yearlyAmount3 As Decimal
        Dim annualAmount3 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        If txtRenovationsValue.Text = "" Then
            ' The silent reset here does not touch the label; the If chain below then overwrites
            ' it with the zero subtotal if a known period is chosen.
            txtRenovationsValue.Text = "0"
        End If
        If Not IsNumeric(txtRenovationsValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtRenovationsValue.Focus()
            Exit Sub
        End If

        Try
        ' An amount that parses within range always reaches the If chain, so the only overflow
        ' left is in the multiplication.
        amount3 = CDec(txtRenovationsValue.Text)

        If cmbRenovationsPP.Text = "Weekly" Then
            weeklyAmount3 = amount3 * weeks
            lblRenovationsSub.Text = Format(weeklyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Fortnightly" Then
            fortnightlyAmount3 = amount3 * fortnights
            lblRenovationsSub.Text = Format(fortnightlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Monthly" Then
            monthlyAmount3 = amount3 * months
            lblRenovationsSub.Text = Format(monthlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Quarterly" Then
            quarterlyAmount3 = amount3 * quarters
            lblRenovationsSub.Text = Format(quarterlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "6 Monthly" Then
            half_yearlyAmount3 = amount3 * half_years
            ' 0.004 every six months gives 0.008, which the format rounds and shows as ".01", with
            ' the leading zero dropped.
            lblRenovationsSub.Text = Format(half_yearlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Annually" Then
            annualAmount3 = amount3 * year
            lblRenovationsSub.Text = Format(annualAmount3, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' The combo keeps its new selection while the label keeps the old subtotal, so the two
            ' disagree until a smaller amount is entered.
            txtRenovationsValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Here the blank path resets the box to "0" and the label to "0.00".
    ''' </summary>
    Private Sub txtRenovationsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRenovationsValue.KeyUp
        ' The KeyUp side of the renovations pair reads the combo at the moment of each keystroke.
        ' Changing the period later is handled by the period handler, not by this one.
        Dim amount3 As Decimal
        Dim weeklyAmount3 As Decimal
        Dim fortnightlyAmount3 As Decimal
        Dim monthlyAmount3 As Decimal
        Dim quarterlyAmount3 As Decimal
        Dim half_yearlyAmount3 As Decimal
        Dim annualAmount3 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        If txtRenovationsValue.Text = "" Then
            txtRenovationsValue.Text = "0"
            MsgBox("Please supply a value for renovation rates", CType(MsgBoxStyle.Exclamation + _
                    MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - Form error")
            ' The box already holds "0", so this makes the label match the box without running the
            ' multiplication.
            lblRenovationsSub.Text = "0.00"
            txtRenovationsValue.Focus()
            txtRenovationsValue.SelectAll()
            Exit Sub
        End If
        If Not IsNumeric(txtRenovationsValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtRenovationsValue.Focus()
            Exit Sub
        End If
        Try
        ' KeyUp also fires for keys that do not change the text, such as the arrows. Each one
        ' repeats this conversion and rewrites the label with the same result.
        amount3 = CDec(txtRenovationsValue.Text)

        If cmbRenovationsPP.Text = "Weekly" Then
            weeklyAmount3 = amount3 * weeks
            lblRenovationsSub.Text = Format(weeklyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Fortnightly" Then
            fortnightlyAmount3 = amount3 * fortnights
            lblRenovationsSub.Text = Format(fortnightlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Monthly" Then
            monthlyAmount3 = amount3 * months
            ' 250 monthly gives 250 * 12 = 3000, shown as "3,000.00".
            lblRenovationsSub.Text = Format(monthlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Quarterly" Then
            quarterlyAmount3 = amount3 * quarters
            lblRenovationsSub.Text = Format(quarterlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "6 Monthly" Then
            half_yearlyAmount3 = amount3 * half_years
            lblRenovationsSub.Text = Format(half_yearlyAmount3, "#,###.00").ToString
        ElseIf cmbRenovationsPP.Text = "Annually" Then
            annualAmount3 = amount3 * year
            lblRenovationsSub.Text = Format(annualAmount3, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' The caret goes back to the renovations box, so the next KeyUp there repeats the
            ' whole check on the corrected text.
            txtRenovationsValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Furniture or appliances period handler. A blank box becomes "0" with no warning.
    ''' </summary>
    Private Sub cmbFurnitureOrAppliancesPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFurnitureOrAppliancesPP.SelectedIndexChanged
        ' The furniture or appliances pair uses the suffix 4 for its locals. Each handler still
        ' starts from zero values and reads the live control text on every call.
        Dim amount4 As Decimal
        Dim weeklyAmount4 As Decimal
        Dim fortnightlyAmount4 As Decimal
        Dim monthlyAmount4 As Decimal
        Dim quarterlyAmount4 As Decimal
        Dim half_yearlyAmount4 As Decimal
        Dim annualAmount4 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        If txtFurnitureOrAppliancesValue.Text = "" Then
            ' Only the period handlers reset a blank box silently. The matching KeyUp handler
            ' warns on the same blank state, so the user sees a message only while typing.
            txtFurnitureOrAppliancesValue.Text = "0"
        End If
        If Not IsNumeric(txtFurnitureOrAppliancesValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtFurnitureOrAppliancesValue.Focus()
            Exit Sub
        End If

        Try
        ' CDec runs only on text IsNumeric accepted. A blank box is already "0" here, so a period
        ' change on an empty box gives the zero subtotal ".00".
        amount4 = CDec(txtFurnitureOrAppliancesValue.Text)

        If cmbFurnitureOrAppliancesPP.Text = "Weekly" Then
            weeklyAmount4 = amount4 * weeks
            lblFurnitureOrAppliancesSub.Text = Format(weeklyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Fortnightly" Then
            fortnightlyAmount4 = amount4 * fortnights
            lblFurnitureOrAppliancesSub.Text = Format(fortnightlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Monthly" Then
            monthlyAmount4 = amount4 * months
            lblFurnitureOrAppliancesSub.Text = Format(monthlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Quarterly" Then
            quarterlyAmount4 = amount4 * quarters
            ' 399.95 quarterly gives 1599.8, shown as "1,599.80".
            lblFurnitureOrAppliancesSub.Text = Format(quarterlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "6 Monthly" Then
            half_yearlyAmount4 = amount4 * half_years
            lblFurnitureOrAppliancesSub.Text = Format(half_yearlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Annually" Then
            annualAmount4 = amount4 * year
            lblFurnitureOrAppliancesSub.Text = Format(annualAmount4, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The label keeps its previous subtotal because the assignment comes after the
            ' multiplication that failed.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFurnitureOrAppliancesValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Furniture or appliances KeyUp handler. Blank text resets the label to "0.00", and
    ''' non-numeric text leaves it unchanged.
    ''' </summary>
    Private Sub txtFurnitureOrAppliancesValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFurnitureOrAppliancesValue.KeyUp
        ' The KeyUp side of the furniture or appliances pair follows the same order as the other
        ' KeyUp handlers: blank test, then IsNumeric, then conversion and the period branch.
        Dim amount4 As Decimal
        Dim weeklyAmount4 As Decimal
        Dim fortnightlyAmount4 As Decimal
        Dim monthlyAmount4 As Decimal
        Dim quarterlyAmount4 As Decimal
        Dim half_yearlyAmount4 As Decimal
        Dim annualAmount4 As Decimal

        Const weeks As Decimal = 52
        Const fortnights As Decimal = 26
        Const months As Decimal = 12
        Const quarters As Decimal = 4
        Const half_years As Decimal = 2
        Const year As Decimal = 1

        ' The empty test must come before IsNumeric. An empty box would otherwise fall into the
        ' "numbers only" branch and keep its old label instead of being reset.
        If txtFurnitureOrAppliancesValue.Text = "" Then
            txtFurnitureOrAppliancesValue.Text = "0"
            MsgBox("Please supply a value for furniture or appliances rates", CType(MsgBoxStyle.Exclamation + _
                    MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - Form error")
            ' The reset writes literal text rather than formatting a zero. A later keystroke
            ' replaces it with a formatted figure.
            lblFurnitureOrAppliancesSub.Text = "0.00"
            txtFurnitureOrAppliancesValue.Focus()
            txtFurnitureOrAppliancesValue.SelectAll()
            Exit Sub
        End If
        If Not IsNumeric(txtFurnitureOrAppliancesValue.Text) Then
            MsgBox("Please use numbers only", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Basic Budget - General form error")
            txtFurnitureOrAppliancesValue.Focus()
            Exit Sub
        End If

        Try
        ' Nothing here limits the number of decimal places. An entry such as 10.555 keeps all its
        ' digits through the multiplication and is rounded only in the label.
        amount4 = CDec(txtFurnitureOrAppliancesValue.Text)

        If cmbFurnitureOrAppliancesPP.Text = "Weekly" Then
            weeklyAmount4 = amount4 * weeks
            lblFurnitureOrAppliancesSub.Text = Format(weeklyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Fortnightly" Then
            fortnightlyAmount4 = amount4 * fortnights
            lblFurnitureOrAppliancesSub.Text = Format(fortnightlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Monthly" Then
            monthlyAmount4 = amount4 * months
            lblFurnitureOrAppliancesSub.Text = Format(monthlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Quarterly" Then
            quarterlyAmount4 = amount4 * quarters
            lblFurnitureOrAppliancesSub.Text = Format(quarterlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "6 Monthly" Then
            half_yearlyAmount4 = amount4 * half_years
            lblFurnitureOrAppliancesSub.Text = Format(half_yearlyAmount4, "#,###.00").ToString
        ElseIf cmbFurnitureOrAppliancesPP.Text = "Annually" Then
            annualAmount4 = amount4 * year
            ' The label shows the yearly figure for every period, so the subtotal for 1000
            ' annually and for 250 quarterly is the same "1,000.00".
            lblFurnitureOrAppliancesSub.Text = Format(annualAmount4, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Focus goes back to the furniture or appliances box. The label, the combo and the
            ' oversized text are all left as they were.
            txtFurnitureOrAppliancesValue.Focus()
        End Try
    End Sub
    ' ReSharper restore UnusedVariable
    ' ReSharper restore ConvertToConstant.Local
    ' ReSharper restore RedundantAssignment
End Class
