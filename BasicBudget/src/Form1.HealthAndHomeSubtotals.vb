' Each budget line in this part of the form has a value text box, a pay-period combo box and a
' subtotal label, and the handlers here keep that label in step with the other two controls. The
' combo's SelectedIndexChanged handler and the text box's KeyUp handler for a line both read the
' current text and period. They multiply the value by whichever of the Weekly, Fortnightly,
' Monthly, Quarterly, SixMonthly or Annually multipliers matches the combo text, and write the
' result to the label with two decimals. Bad input is reported with a message box and focus goes
' back to the text box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Class level constants"

#End Region

    ''' <summary>
    ''' Recomputes the custom health section two subtotal when the period changes, using whatever
    ''' value is already typed, so picking a period after typing gives a subtotal without another
    ''' keystroke.
    ''' </summary>
    Private Sub cmbHealthCustCatTwoPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHealthCustCatTwoPP.SelectedIndexChanged

        ' A blank box is quietly turned into "0" with no message, unlike the KeyUp path, so
        ' changing the period on an empty line gives a zero subtotal.
        If txtHealthCustCatTwoValue.Text = "" Then
            txtHealthCustCatTwoValue.Text = "0"

        End If

        ' IsNumeric screens the text before CDec runs; on failure the label keeps whatever
        ' subtotal it showed before.
        If Not IsNumeric(txtHealthCustCatTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHealthCustCatTwoValue.Focus()
        Else

            Dim dec1 As Decimal
            Dim dec2 As Decimal

            ' The Try covers both the conversion and the multiplication, since either can exceed
            ' Decimal's range, for example a 29-digit entry of all nines, which is larger than
            ' Decimal.MaxValue.
            Try
            dec1 = CDec(txtHealthCustCatTwoValue.Text)

            ' The match is an exact, case-sensitive string comparison, so a combo text that equals
            ' none of the six period names changes nothing and the old label text stays.
            If cmbHealthCustCatTwoPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                ' "#,###.00" groups thousands and rounds to two places, so 1234.5 shows as
                ' "1,234.50"; because # drops a leading zero, a zero result shows as ".00".
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                ' After an overflow no subtotal is written, so the label still shows the last good
                ' result.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtHealthCustCatTwoValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Runs after every key release, so the subtotal follows the text box keystroke by keystroke.
    ''' </summary>
    Private Sub txtHealthCustCatTwoValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHealthCustCatTwoValue.KeyUp

        ' Clearing the box resets it to "0", warns the user and shows a zero subtotal directly,
        ' without going through the multiplier chain.
        If txtHealthCustCatTwoValue.Text = "" Then
            txtHealthCustCatTwoValue.Text = "0"
            MsgBox("Please supply a value for custom section two", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblHealthCustCatTwoSub.Text = "0.00"
            txtHealthCustCatTwoValue.Focus()
            ' Selecting the inserted "0" lets the next key typed replace it instead of being added
            ' after it.
            txtHealthCustCatTwoValue.SelectAll()

        ElseIf Not IsNumeric(txtHealthCustCatTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHealthCustCatTwoValue.Focus()

        Else

            Dim dec1 As Decimal 'Stores the value
            Dim dec2 As Decimal 'Stores the answer

            Try
            dec1 = CDec(txtHealthCustCatTwoValue.Text)

            ' Reads the period the combo already shows, so a keystroke before any period is chosen
            ' leaves the label unchanged if that text matches none of the six names.
            If cmbHealthCustCatTwoPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHealthCustCatTwoPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblHealthCustCatTwoSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtHealthCustCatTwoValue.Focus()
            End Try

        End If

    End Sub

#Region "Section 4 - Housing code"

    ''' <summary>
    ''' Same recompute-on-period-change logic as the health line, for the mortgage or rent value and
    ''' its subtotal label.
    ''' </summary>
    Private Sub cmbHomeMortgageOrRentPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHomeMortgageOrRentPP.SelectedIndexChanged

        ' A blank value becomes "0" here without a message, which the KeyUp handler would instead
        ' report.
        If txtHomeMortgageOrRentValue.Text = "" Then
            txtHomeMortgageOrRentValue.Text = "0"

        End If

        ' Non-numeric text stops the calculation and leaves lblHomeMortgageOrRentSub as it was.
        If Not IsNumeric(txtHomeMortgageOrRentValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHomeMortgageOrRentValue.Focus()
        Else

            Dim dec1 As Decimal
            Dim dec2 As Decimal

            Try
            dec1 = CDec(txtHomeMortgageOrRentValue.Text)

            ' As in the other lines, for a value of 100 the label shows 100 times the multiplier
            ' for the chosen period, formatted to two decimals.
            If cmbHomeMortgageOrRentPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtHomeMortgageOrRentValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Per-keystroke recompute of the mortgage or rent subtotal; it uses the period currently in
    ''' cmbHomeMortgageOrRentPP.
    ''' </summary>
    Private Sub txtHomeMortgageOrRentValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHomeMortgageOrRentValue.KeyUp

        If txtHomeMortgageOrRentValue.Text = "" Then
            txtHomeMortgageOrRentValue.Text = "0"
            MsgBox("Please supply a value for mortgage or rent value", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblHomeMortgageOrRentSub.Text = "0.00"
            txtHomeMortgageOrRentValue.Focus()
            ' Selecting the replacement "0" means the user's next digit overwrites it.
            txtHomeMortgageOrRentValue.SelectAll()

        ElseIf Not IsNumeric(txtHomeMortgageOrRentValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHomeMortgageOrRentValue.Focus()

        Else

            Dim dec1 As Decimal 'Stores the value
            Dim dec2 As Decimal 'Stores the answer
            Dim str As String

            Try
            ' The text is copied to str before conversion; the value converted is the same text
            ' the IsNumeric check just accepted.
            str = txtHomeMortgageOrRentValue.Text
            dec1 = CDec(str)

            If cmbHomeMortgageOrRentPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbHomeMortgageOrRentPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblHomeMortgageOrRentSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                ' The overflow branch only warns and refocuses; the subtotal label keeps its
                ' previous value.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtHomeMortgageOrRentValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Recomputes the council rates subtotal from txtCouncilRatesValue whenever the rates period
    ''' changes.
    ''' </summary>
    Private Sub cmbCouncilRatesPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCouncilRatesPP.SelectedIndexChanged

        ' An empty box is filled with "0" silently, so the subtotal for that period becomes zero
        ' and shows as ".00".
        If txtCouncilRatesValue.Text = "" Then
            txtCouncilRatesValue.Text = "0"

        End If

        If Not IsNumeric(txtCouncilRatesValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCouncilRatesValue.Focus()
        Else

            Dim dec1 As Decimal
            Dim dec2 As Decimal

            Try
            dec1 = CDec(txtCouncilRatesValue.Text)

            If cmbCouncilRatesPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCouncilRatesValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Keeps lblCouncilRatesSub current as the council rates value is typed, using the selected
    ''' period.
    ''' </summary>
    Private Sub txtCouncilRatesValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCouncilRatesValue.KeyUp

        If txtCouncilRatesValue.Text = "" Then
            txtCouncilRatesValue.Text = "0"
            MsgBox("Please supply a value for council rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' This path writes the literal "0.00", while a zero reached through Format shows
            ' ".00", so the two zero states read differently.
            lblCouncilRatesSub.Text = "0.00"
            txtCouncilRatesValue.Focus()
            txtCouncilRatesValue.SelectAll()

        ElseIf Not IsNumeric(txtCouncilRatesValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Only focus is restored here; the text is not selected, so the user edits the bad
            ' entry in place.
            txtCouncilRatesValue.Focus()

        Else

            Dim dec1 As Decimal 'Stores the value
            Dim dec2 As Decimal 'Stores the answer
            Dim str As String

            Try
            str = txtCouncilRatesValue.Text
            dec1 = CDec(str)

            If cmbCouncilRatesPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbCouncilRatesPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblCouncilRatesSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCouncilRatesValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Recomputes the water rates subtotal when its period changes, reading the value already in
    ''' txtWaterValue.
    ''' </summary>
    Private Sub cmbWaterPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWaterPP.SelectedIndexChanged

        If txtWaterValue.Text = "" Then
            txtWaterValue.Text = "0"

        End If

        If Not IsNumeric(txtWaterValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtWaterValue.Focus()
        Else

            Dim dec1 As Decimal
            Dim dec2 As Decimal

            Try
            dec1 = CDec(txtWaterValue.Text)

            ' Each branch differs only in the multiplier; a period name outside these six writes
            ' nothing to lblWaterSub.
            If cmbWaterPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtWaterValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Per-keystroke recompute for the water rates line, following the same empty, non-numeric and
    ''' overflow rules as the other KeyUp handlers.
    ''' </summary>
    Private Sub txtWaterValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWaterValue.KeyUp

        If txtWaterValue.Text = "" Then
            txtWaterValue.Text = "0"
            MsgBox("Please supply a value for water rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblWaterSub.Text = "0.00"
            txtWaterValue.Focus()
            txtWaterValue.SelectAll()

        ElseIf Not IsNumeric(txtWaterValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' A non-numeric entry leaves lblWaterSub showing the last valid subtotal.
            txtWaterValue.Focus()

        Else

            Dim dec1 As Decimal 'Stores the value
            Dim dec2 As Decimal 'Stores the answer
            Dim str As String

            Try
            str = txtWaterValue.Text
            dec1 = CDec(str)

            If cmbWaterPP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbWaterPP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblWaterSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtWaterValue.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Recomputes the sewage subtotal when cmbSewagePP changes, with the same blank-to-zero and
    ''' numeric checks as the other period handlers.
    ''' </summary>
    Private Sub cmbSewagePP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSewagePP.SelectedIndexChanged

        ' Blank text is set to "0" with no warning before the numeric check, so the later code
        ' always sees some text.
        If txtSewageValue.Text = "" Then
            txtSewageValue.Text = "0"

        End If

        If Not IsNumeric(txtSewageValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSewageValue.Focus()
        Else

            Dim dec1 As Decimal
            Dim dec2 As Decimal

            Try
            dec1 = CDec(txtSewageValue.Text)

            ' The period names must match the combo items exactly, including "6 Monthly", or no
            ' branch runs.
            If cmbSewagePP.Text = "Weekly" Then

                dec2 = dec1 * Weekly
                lblSewageSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbSewagePP.Text = "Fortnightly" Then

                dec2 = dec1 * Fortnightly
                lblSewageSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbSewagePP.Text = "Monthly" Then

                dec2 = dec1 * Monthly
                lblSewageSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbSewagePP.Text = "Quarterly" Then

                dec2 = dec1 * Quarterly
                lblSewageSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbSewagePP.Text = "6 Monthly" Then

                dec2 = dec1 * SixMonthly
                lblSewageSub.Text = Format(dec2, "#,###.00").ToString

            ElseIf cmbSewagePP.Text = "Annually" Then

                dec2 = dec1 * Annually
                lblSewageSub.Text = Format(dec2, "#,###.00").ToString

            End If
            Catch ex As OverflowException
                ' An oversized value or product leaves lblSewageSub unchanged and puts focus back
                ' in the sewage value box.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSewageValue.Focus()
            End Try

        End If

    End Sub

#End Region

End Class
