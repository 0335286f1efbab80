' Turns each personal variable expense, for the user and for a partner, into a subtotal label. It
' multiplies the typed amount by the multiplier for the period chosen in a paired combo box. Each
' expense has a text box, a frequency combo and a result label. The box's KeyUp handler and, where
' present, the combo's SelectedIndexChanged handler run the same parse, multiply and format path,
' so the label follows edits to either control. Every handler only reads the shared multipliers
' Weekly, Fortnightly, Monthly, Quarterly, SixMonthly and Annually. Empty, non-numeric and
' overflowing input each end in a message box, and focus returns to the text box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



#Region " Code Changed - 2nd May"

#Region " Variable Expenses "

    ''' <summary>
    ''' Recalculates the self clothing and shoes subtotal after every key release in the box,
    ''' including keys that do not change the text, using whatever frequency cboSelfClothingShoes
    ''' currently shows.
    ''' </summary>
    Private Sub txtSelfClothingShoes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfClothingShoes.KeyUp

        ' An emptied box is refilled with "0" and reported, then the handler exits, so no
        ' multiplier is applied to an empty string and the label is reset directly instead.
        If txtSelfClothingShoes.Text = "" Then

            txtSelfClothingShoes.Text = "0"

            ' The message box is modal, so the refilled "0" is already visible in the box while
            ' the warning is shown.
            MsgBox("Please supply a value for clothing and shoes value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")

            lblSelfClothingShoes.Text = "0.00"

            ' Focusing and selecting all means the next keystroke replaces the placeholder rather
            ' than appending to it, so typing 5 gives "5" instead of "05".
            txtSelfClothingShoes.Focus()
            txtSelfClothingShoes.SelectAll()

            Exit Sub

        End If

        ' IsNumeric guards the conversion; text that fails it skips the calculation and leaves the
        ' label holding whatever it showed before.
        If IsNumeric(txtSelfClothingShoes.Text) Then

            Try
            ' Numeric text beyond Decimal's range still makes this conversion throw
            ' OverflowException, which the Catch below turns into a message.
            Dim tempvar As Decimal = CType(txtSelfClothingShoes.Text, Decimal)

            ' Only these six exact combo texts produce a result; any other text, including an
            ' empty combo, falls through every branch and the label keeps its previous value.
            If cboSelfClothingShoes.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                ' The "#,###.00" pattern groups thousands and forces two decimals, so 1234.5 shows
                ' as "1,234.50"; with no required integer digit, 0.5 shows as ".50" and 0 as
                ' ".00".
                lblSelfClothingShoes.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboSelfClothingShoes.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblSelfClothingShoes.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboSelfClothingShoes.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblSelfClothingShoes.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboSelfClothingShoes.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblSelfClothingShoes.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboSelfClothingShoes.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblSelfClothingShoes.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboSelfClothingShoes.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblSelfClothingShoes.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                ' Overflow can come from the conversion or from multiplying a large amount by the
                ' multiplier; in both cases no branch finishes its assignment, so the label is not
                ' updated.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSelfClothingShoes.Focus()
            End Try

        Else

            ' Reached for text such as "abc"; the text is not cleared, so the user corrects it in
            ' place.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtSelfClothingShoes.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Recalculates the self hair care subtotal when the frequency changes, reading the amount
    ''' already in txtSelfHairCare so the label follows the new period without retyping.
    ''' </summary>
    Private Sub cboSelfHairCare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelfHairCare.SelectedIndexChanged

        ' Unlike the KeyUp handler, an empty box is silently set to "0" and the calculation
        ' continues, so picking a frequency before typing an amount gives a zero result rather
        ' than a warning.
        If txtSelfHairCare.Text = "" Then

            ' Assigning Text is not a keyboard event, so this does not raise
            ' txtSelfHairCare_KeyUp.
            txtSelfHairCare.Text = "0"

        End If

        ' Tracing the empty case: "" becomes "0", IsNumeric passes, 0 times any multiplier is 0,
        ' and the label reads ".00" rather than the "0.00" the KeyUp handler writes.
        If IsNumeric(txtSelfHairCare.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtSelfHairCare.Text, Decimal)

            If cboSelfHairCare.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                ' lblSelfHairCar is also written by txtSelfHairCare_KeyUp, so both handlers use
                ' the same format string to keep the label's appearance consistent whichever one
                ' ran last.
                lblSelfHairCar.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblSelfHairCar.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblSelfHairCar.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblSelfHairCar.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblSelfHairCar.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblSelfHairCar.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' Focus moves to the amount box even though this handler was triggered from the
                ' combo, since the amount is the value to shrink.
                txtSelfHairCare.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtSelfHairCare.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Applies the same steps as the clothing and shoes KeyUp handler to hair care, so amount edits
    ''' here and frequency changes above both end in lblSelfHairCar.
    ''' </summary>
    Private Sub txtSelfHairCare_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfHairCare.KeyUp

        If txtSelfHairCare.Text = "" Then

            txtSelfHairCare.Text = "0"

            ' The warning does not say whose hair care field is empty; the focus change below is
            ' what points the user to the self box.
            MsgBox("Please supply a value for hair care value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")

            lblSelfHairCar.Text = "0.00"

            txtSelfHairCare.Focus()
            ' Selecting the "0" lets the user overwrite it immediately after dismissing the
            ' warning.
            txtSelfHairCare.SelectAll()

            Exit Sub

        End If

        ' Text such as "12.50" passes here and converts to 12.50, which is then multiplied by the
        ' chosen period's multiplier.
        If IsNumeric(txtSelfHairCare.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtSelfHairCare.Text, Decimal)

            If cboSelfHairCare.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblSelfHairCar.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblSelfHairCar.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblSelfHairCar.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblSelfHairCar.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblSelfHairCar.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboSelfHairCare.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblSelfHairCar.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSelfHairCare.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtSelfHairCare.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Frequency-change handler for self toiletries; it fills an empty amount with "0" and writes
    ''' to lblSelfToiletrie, the same label the toiletries KeyUp handler updates.
    ''' </summary>
    Private Sub cboSelfToiletries_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelfToiletries.SelectedIndexChanged

        If txtSelfToiletries.Text = "" Then

            txtSelfToiletries.Text = "0"

        End If


        ' Only text that passes IsNumeric reaches the Decimal conversion, so non-numeric text
        ' never reaches the multiplication.
        If IsNumeric(txtSelfToiletries.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtSelfToiletries.Text, Decimal)

            If cboSelfToiletries.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblSelfToiletrie.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblSelfToiletrie.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblSelfToiletrie.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblSelfToiletrie.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblSelfToiletrie.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblSelfToiletrie.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' The user is sent back to the toiletries amount so the oversized value can be
                ' reduced before the next recalculation.
                txtSelfToiletries.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtSelfToiletries.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Key-release handler for self toiletries, following the same empty, numeric and overflow
    ''' order as the other KeyUp handlers in this region.
    ''' </summary>
    Private Sub txtSelfToiletries_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfToiletries.KeyUp

        If txtSelfToiletries.Text = "" Then

            txtSelfToiletries.Text = "0"

            MsgBox("Please supply a value for toiletries value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")

            ' Writing "0.00" directly keeps the label in step with the "0" just placed in the box
            ' without running the multiplication.
            lblSelfToiletrie.Text = "0.00"

            txtSelfToiletries.Focus()
            txtSelfToiletries.SelectAll()

            Exit Sub

        End If

        If IsNumeric(txtSelfToiletries.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtSelfToiletries.Text, Decimal)

            ' The combo text is compared for each branch in turn, so at most one branch assigns
            ' the label per key release.
            If cboSelfToiletries.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblSelfToiletrie.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblSelfToiletrie.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblSelfToiletrie.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblSelfToiletrie.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblSelfToiletrie.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboSelfToiletries.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblSelfToiletrie.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSelfToiletries.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtSelfToiletries.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Frequency-change handler for the partner's clothing and shoes, writing to
    ''' lblPartnerClothingShoe; it follows the same steps as the self handlers but reads only
    ''' partner controls.
    ''' </summary>
    Private Sub cboPartnerClothingShoes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartnerClothingShoes.SelectedIndexChanged

        If txtPartnerClothingShoes.Text = "" Then

            txtPartnerClothingShoes.Text = "0"

        End If

        ' Any value this handler placed in the empty box above reaches this check as "0" and
        ' passes.
        If IsNumeric(txtPartnerClothingShoes.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtPartnerClothingShoes.Text, Decimal)

            If cboPartnerClothingShoes.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblPartnerClothingShoe.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblPartnerClothingShoe.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblPartnerClothingShoe.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblPartnerClothingShoe.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblPartnerClothingShoe.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblPartnerClothingShoe.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' Focus returns to the partner's amount box, not the combo that raised the event.
                txtPartnerClothingShoes.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtPartnerClothingShoes.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Key-release handler for the partner's clothing and shoes, using the same empty-box reset,
    ''' numeric check and overflow handling as the self version.
    ''' </summary>
    Private Sub txtPartnerClothingShoes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartnerClothingShoes.KeyUp

        If txtPartnerClothingShoes.Text = "" Then

            txtPartnerClothingShoes.Text = "0"

            ' The message text is identical to the self clothing warning, so the focused box is
            ' what tells the two apart.
            MsgBox("Please supply a value for clothing and shoes value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")

            lblPartnerClothingShoe.Text = "0.00"

            txtPartnerClothingShoes.Focus()
            txtPartnerClothingShoes.SelectAll()

            Exit Sub

        End If

        If IsNumeric(txtPartnerClothingShoes.Text) Then

            Try
            ' The converted Decimal keeps the typed precision, and only the displayed label is
            ' rounded to two places by Format.
            Dim tempvar As Decimal = CType(txtPartnerClothingShoes.Text, Decimal)

            If cboPartnerClothingShoes.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblPartnerClothingShoe.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblPartnerClothingShoe.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblPartnerClothingShoe.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblPartnerClothingShoe.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblPartnerClothingShoe.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboPartnerClothingShoes.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblPartnerClothingShoe.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPartnerClothingShoes.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtPartnerClothingShoes.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Frequency-change handler for the partner's hair care, which recalculates lblPartnerHairCar
    ''' from the amount already typed.
    ''' </summary>
    Private Sub cboPartnerHairCare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPartnerHairCare.SelectedIndexChanged

        If txtPartnerHairCare.Text = "" Then

            txtPartnerHairCare.Text = "0"

        End If

        ' For example, an amount of 30 with "Monthly" selected shows 30 times Monthly, formatted
        ' with thousands separators and two decimals.
        If IsNumeric(txtPartnerHairCare.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtPartnerHairCare.Text, Decimal)

            If cboPartnerHairCare.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblPartnerHairCar.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblPartnerHairCar.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblPartnerHairCar.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblPartnerHairCar.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblPartnerHairCar.Text = Format(temp6, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                lblPartnerHairCar.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' As in the other frequency handlers, the overflow message leaves the previous
                ' subtotal displayed.
                txtPartnerHairCare.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            txtPartnerHairCare.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Key-release handler for the partner's hair care, the last of this region's handlers, sharing
    ''' lblPartnerHairCar with the frequency handler above.
    ''' </summary>
    Private Sub txtPartnerHairCare_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartnerHairCare.KeyUp

        If txtPartnerHairCare.Text = "" Then

            txtPartnerHairCare.Text = "0"

            MsgBox("Please supply a value for hair care value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")

            ' The label is reset at the same time as the box, so the displayed subtotal never
            ' refers to an amount that has been deleted.
            lblPartnerHairCar.Text = "0.00"

            txtPartnerHairCare.Focus()
            txtPartnerHairCare.SelectAll()

            Exit Sub

        End If

        If IsNumeric(txtPartnerHairCare.Text) Then

            Try
            Dim tempvar As Decimal = CType(txtPartnerHairCare.Text, Decimal)

            ' Each branch multiplies by a different shared multiplier, so changing one multiplier
            ' changes every subtotal that uses that period.
            If cboPartnerHairCare.Text = "Weekly" Then

                Dim temp1 As Decimal = tempvar * Weekly

                lblPartnerHairCar.Text = Format(temp1, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Fortnightly" Then

                Dim temp2 As Decimal = tempvar * Fortnightly

                lblPartnerHairCar.Text = Format(temp2, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Monthly" Then

                Dim temp3 As Decimal = tempvar * Monthly

                lblPartnerHairCar.Text = Format(temp3, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "Quarterly" Then

                Dim temp4 As Decimal = tempvar * Quarterly

                lblPartnerHairCar.Text = Format(temp4, "#,###.00").ToString

            ElseIf cboPartnerHairCare.Text = "6 Monthly" Then

                Dim temp6 As Decimal = tempvar * SixMonthly

                lblPartnerHairCar.Text = Format(temp6, "#,###.00").ToString


            ElseIf cboPartnerHairCare.Text = "Annually" Then

                Dim temp5 As Decimal = tempvar * Annually

                ' Annually is the last recognised period; an unlisted combo text reaches End If
                ' without touching the label.
                lblPartnerHairCar.Text = Format(temp5, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                ' After overflow the typed text stays in the box with focus, and the next key
                ' release repeats the whole check.
                txtPartnerHairCare.Focus()
            End Try

        Else

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")

            ' Focus stays on the partner hair care box until the text passes IsNumeric on a later
            ' key release.
            txtPartnerHairCare.Focus()

        End If

    End Sub

#End Region

#End Region

End Class
