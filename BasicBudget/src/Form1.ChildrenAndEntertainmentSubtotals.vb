' Keeps each budget line's subtotal label in step with its amount text box and its pay-period
' combo box, for one custom children item and four entertainment items. Every handler follows the
' same order of steps. An empty box becomes "0". The text is checked with IsNumeric and converted
' with CDec. The amount is multiplied by the form-level factor (Weekly, Fortnightly, Monthly,
' Quarterly, SixMonthly or Annually) whose name matches the combo text, and the product is written
' to the label with Format. The entertainment items run this from both the combo's
' SelectedIndexChanged and the text box's KeyUp, so the two handlers for one item must change
' together. No state is kept apart from the controls' own text.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

#Region " Constants "
#End Region

    ''' <summary>
    ''' Recomputes the custom children subtotal when a pay period is picked; the result exists only
    ''' as the label's text, which other code would read.
    ''' </summary>
    Private Sub cboChildrenPPCustomTwo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChildrenPPCustomTwo.SelectedIndexChanged
        ' An empty box is silently replaced by "0" with no message, unlike the KeyUp handlers;
        ' without this, IsNumeric("") is False and merely opening the combo would raise the
        ' "numbers only" error.
        If txtChildrenCustomTwoValue.Text = "" Then
            txtChildrenCustomTwoValue.Text = "0"
        End If
        ' On non-numeric text the handler stops here, and the subtotal label keeps whatever value
        ' it showed before.
        If IsNumeric(txtChildrenCustomTwoValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtChildrenCustomTwoValue.Focus()
        Else
            Try
            ' CDec sits inside the Try because IsNumeric accepts anything that fits a Double, such
            ' as "1E30", which is beyond Decimal's range of about 7.9E28; CDec then throws
            ' OverflowException and the Catch below handles it.
            Dim iChildrenOneValue As Decimal = CDec(txtChildrenCustomTwoValue.Text)
            ' The period is chosen by exact comparison of the combo's visible text with six
            ' literals, so these strings must match the combo's items character for character.
            If cboChildrenPPCustomTwo.Text = "Weekly" Then
                ' Decimal multiplication raises OverflowException if the product exceeds
                ' Decimal.MaxValue. The Catch below reports it.
                Dim iSubTotal As Decimal = iChildrenOneValue * Weekly
                ' The "#,###.00" pattern gives thousands separators and two decimals, e.g. 1234.5
                ' becomes "1,234.50"; because # suppresses the leading zero, 0 becomes ".00" and
                ' 0.5 becomes ".50".
                lblChildrenCustomTwoSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Fortnightly" Then
                Dim iSubTotal As Decimal = iChildrenOneValue * Fortnightly
                lblChildrenCustomTwoSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Monthly" Then
                ' The factor is a form-level value, not a local; renaming or retyping it affects
                ' every handler in this class.
                Dim iSubTotal As Decimal = iChildrenOneValue * Monthly
                lblChildrenCustomTwoSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Quarterly" Then
                Dim iSubTotal As Decimal = iChildrenOneValue * Quarterly
                lblChildrenCustomTwoSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboChildrenPPCustomTwo.Text = "6 Monthly" Then
                Dim iSubTotal As Decimal = iChildrenOneValue * SixMonthly
                lblChildrenCustomTwoSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboChildrenPPCustomTwo.Text = "Annually" Then
                Dim iSubTotal As Decimal = iChildrenOneValue * Annually
                lblChildrenCustomTwoSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            Else
                'No option or has another entry
            End If
            Catch ex As OverflowException
                ' Only OverflowException is caught, so the label keeps its previous subtotal;
                ' focus returns to the amount box so the user can shorten the number.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtChildrenCustomTwoValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the children handler, for restaurants and bars; any change to the period list
    ''' or factors must also be made in txtRestaurantsBarsValue_KeyUp.
    ''' </summary>
    Private Sub cboRestaurantsBarsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRestaurantsBarsPP.SelectedIndexChanged
        If txtRestaurantsBarsValue.Text = "" Then
            txtRestaurantsBarsValue.Text = "0"
        End If
        If IsNumeric(txtRestaurantsBarsValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRestaurantsBarsValue.Focus()
        Else
            Try
            ' By this point the text is non-empty and passed IsNumeric; for example, "25" with
            ' "Weekly" gives 25 times the Weekly factor.
            Dim iRestaurantsBarsValue As Decimal = CDec(txtRestaurantsBarsValue.Text)
            If cboRestaurantsBarsPP.Text = "Weekly" Then
                Dim iSubTotal As Decimal = iRestaurantsBarsValue * Weekly
                lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboRestaurantsBarsPP.Text = "Fortnightly" Then
                Dim iSubTotal As Decimal = iRestaurantsBarsValue * Fortnightly
                lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboRestaurantsBarsPP.Text = "Monthly" Then
                Dim iSubTotal As Decimal = iRestaurantsBarsValue * Monthly
                lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboRestaurantsBarsPP.Text = "Quarterly" Then
                Dim iSubTotal As Decimal = iRestaurantsBarsValue * Quarterly
                lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboRestaurantsBarsPP.Text = "6 Monthly" Then
                Dim iSubTotal As Decimal = iRestaurantsBarsValue * SixMonthly
                lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboRestaurantsBarsPP.Text = "Annually" Then
                Dim iSubTotal As Decimal = iRestaurantsBarsValue * Annually
                lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            Else
                'No option or has another entry
            End If
            Catch ex As OverflowException
                ' Reached when either the CDec conversion or the multiplication exceeds the
                ' Decimal range.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtRestaurantsBarsValue.Focus()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Runs after every key release in the amount box, including keys that change nothing, such as
    ''' arrows or Shift, so the subtotal is recalculated on each keystroke.
    ''' </summary>
    Private Sub txtRestaurantsBarsValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRestaurantsBarsValue.KeyUp
        If txtRestaurantsBarsValue.Text = "" Then
            ' The box is refilled with "0" before the message, so clearing it with Backspace never
            ' leaves it empty; setting Text from code does not raise KeyUp, so this does not
            ' re-enter the handler.
            txtRestaurantsBarsValue.Text = "0"
            MsgBox("Please supply a value for restaurants bars clothing", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The label is set to the literal "0.00" rather than through Format, which would show
            ' ".00" for zero as the combo handler does.
            lblRestaurantsBarsSubTotal.Text = "0.00"
            txtRestaurantsBarsValue.Focus()
            ' Selecting the whole "0" means the next typed digit replaces it instead of being
            ' appended, e.g. typing 5 gives "5" not "05".
            txtRestaurantsBarsValue.SelectAll()
        Else
            ' Partial or mistyped input such as "abc" shows the error on that keystroke and leaves
            ' the label at its last valid subtotal.
            If IsNumeric(txtRestaurantsBarsValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtRestaurantsBarsValue.Focus()
            Else
                Try
                Dim iRestaurantsBarsValue As Decimal = CDec(txtRestaurantsBarsValue.Text)
                ' If the combo shows no period yet, none of the branches run and the label is left
                ' unchanged even though the amount is valid.
                If cboRestaurantsBarsPP.Text = "Weekly" Then
                    Dim iSubTotal As Decimal = iRestaurantsBarsValue * Weekly
                    lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboRestaurantsBarsPP.Text = "Fortnightly" Then
                    Dim iSubTotal As Decimal = iRestaurantsBarsValue * Fortnightly
                    lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboRestaurantsBarsPP.Text = "Monthly" Then
                    Dim iSubTotal As Decimal = iRestaurantsBarsValue * Monthly
                    lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboRestaurantsBarsPP.Text = "Quarterly" Then
                    Dim iSubTotal As Decimal = iRestaurantsBarsValue * Quarterly
                    lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboRestaurantsBarsPP.Text = "6 Monthly" Then
                    Dim iSubTotal As Decimal = iRestaurantsBarsValue * SixMonthly
                    lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboRestaurantsBarsPP.Text = "Annually" Then
                    Dim iSubTotal As Decimal = iRestaurantsBarsValue * Annually
                    lblRestaurantsBarsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                Else
                    'No option or has another entry
                End If
                Catch ex As OverflowException
                    ' A very long digit string typed key by key overflows on the keystroke that
                    ' crosses the Decimal limit, so the message repeats for every further key
                    ' until the value is shortened.
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtRestaurantsBarsValue.Focus()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for concerts and theaters when the period changes; keep it in step with
    ''' txtConcertsTheatersValue_KeyUp.
    ''' </summary>
    Private Sub cboConcertsTheatersPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboConcertsTheatersPP.SelectedIndexChanged
        If txtConcertsTheatersValue.Text = "" Then
            txtConcertsTheatersValue.Text = "0"
        End If
        If IsNumeric(txtConcertsTheatersValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtConcertsTheatersValue.Focus()
        Else
            Try
            ' The converted amount is not stored anywhere; the form keeps only the formatted label
            ' text, so any later total has to read the label.
            Dim iConcertsTheatersValue As Decimal = CDec(txtConcertsTheatersValue.Text)
            If cboConcertsTheatersPP.Text = "Weekly" Then
                Dim iSubTotal As Decimal = iConcertsTheatersValue * Weekly
                lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboConcertsTheatersPP.Text = "Fortnightly" Then
                Dim iSubTotal As Decimal = iConcertsTheatersValue * Fortnightly
                lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboConcertsTheatersPP.Text = "Monthly" Then
                Dim iSubTotal As Decimal = iConcertsTheatersValue * Monthly
                lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboConcertsTheatersPP.Text = "Quarterly" Then
                Dim iSubTotal As Decimal = iConcertsTheatersValue * Quarterly
                lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboConcertsTheatersPP.Text = "6 Monthly" Then
                Dim iSubTotal As Decimal = iConcertsTheatersValue * SixMonthly
                lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboConcertsTheatersPP.Text = "Annually" Then
                Dim iSubTotal As Decimal = iConcertsTheatersValue * Annually
                lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            Else
                'No option or has another entry
            End If
            Catch ex As OverflowException
                ' Focus moves from the combo box to the amount box so the user can correct the
                ' value.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtConcertsTheatersValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the concerts and theaters subtotal on each key release, with the same empty,
    ''' non-numeric and overflow handling as the restaurants handler.
    ''' </summary>
    Private Sub txtConcertsTheatersValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConcertsTheatersValue.KeyUp
        If txtConcertsTheatersValue.Text = "" Then
            txtConcertsTheatersValue.Text = "0"
            MsgBox("Please supply a value for concerts and theaters", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Resets the label directly because the empty case skips the calculation, so without
            ' this the old subtotal would stay next to a "0" amount.
            lblConcertsTheatersSubTotal.Text = "0.00"
            txtConcertsTheatersValue.Focus()
            txtConcertsTheatersValue.SelectAll()
        Else
            If IsNumeric(txtConcertsTheatersValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtConcertsTheatersValue.Focus()
            Else
                Try
                Dim iConcertsTheatersValue As Decimal = CDec(txtConcertsTheatersValue.Text)
                ' The period is read from the combo's current text, so a period chosen earlier
                ' still applies to each new keystroke.
                If cboConcertsTheatersPP.Text = "Weekly" Then
                    Dim iSubTotal As Decimal = iConcertsTheatersValue * Weekly
                    lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboConcertsTheatersPP.Text = "Fortnightly" Then
                    Dim iSubTotal As Decimal = iConcertsTheatersValue * Fortnightly
                    lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboConcertsTheatersPP.Text = "Monthly" Then
                    Dim iSubTotal As Decimal = iConcertsTheatersValue * Monthly
                    lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboConcertsTheatersPP.Text = "Quarterly" Then
                    Dim iSubTotal As Decimal = iConcertsTheatersValue * Quarterly
                    lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboConcertsTheatersPP.Text = "6 Monthly" Then
                    Dim iSubTotal As Decimal = iConcertsTheatersValue * SixMonthly
                    lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboConcertsTheatersPP.Text = "Annually" Then
                    Dim iSubTotal As Decimal = iConcertsTheatersValue * Annually
                    lblConcertsTheatersSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                Else
                    'No option or has another entry
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtConcertsTheatersValue.Focus()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for movies and videos when the period changes; keep it in step with
    ''' txtMoviesVideosValue_KeyUp.
    ''' </summary>
    Private Sub cboMoviesVideosPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMoviesVideosPP.SelectedIndexChanged
        ' After this step a cleared box shows "0" and, with a period chosen, the label shows
        ' ".00".
        If txtMoviesVideosValue.Text = "" Then
            txtMoviesVideosValue.Text = "0"
        End If
        If IsNumeric(txtMoviesVideosValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtMoviesVideosValue.Focus()
        Else
            Try
            Dim iMoviesVideosValue As Decimal = CDec(txtMoviesVideosValue.Text)
            If cboMoviesVideosPP.Text = "Weekly" Then
                Dim iSubTotal As Decimal = iMoviesVideosValue * Weekly
                lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboMoviesVideosPP.Text = "Fortnightly" Then
                Dim iSubTotal As Decimal = iMoviesVideosValue * Fortnightly
                lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboMoviesVideosPP.Text = "Monthly" Then
                Dim iSubTotal As Decimal = iMoviesVideosValue * Monthly
                lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboMoviesVideosPP.Text = "Quarterly" Then
                Dim iSubTotal As Decimal = iMoviesVideosValue * Quarterly
                lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboMoviesVideosPP.Text = "6 Monthly" Then
                Dim iSubTotal As Decimal = iMoviesVideosValue * SixMonthly
                lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboMoviesVideosPP.Text = "Annually" Then
                Dim iSubTotal As Decimal = iMoviesVideosValue * Annually
                lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            Else
                'No option or has another entry
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtMoviesVideosValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the movies and videos subtotal after each key release.
    ''' </summary>
    Private Sub txtMoviesVideosValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMoviesVideosValue.KeyUp
        If txtMoviesVideosValue.Text = "" Then
            txtMoviesVideosValue.Text = "0"
            ' The message box takes focus, and Focus and SelectAll below return the caret to the
            ' refilled box once it is dismissed.
            MsgBox("Please supply a value for videos and movies", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblMoviesVideosSubTotal.Text = "0.00"
            txtMoviesVideosValue.Focus()
            txtMoviesVideosValue.SelectAll()
        Else
            If IsNumeric(txtMoviesVideosValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtMoviesVideosValue.Focus()
            Else
                Try
                Dim iMoviesVideosValue As Decimal = CDec(txtMoviesVideosValue.Text)
                ' Exactly one branch runs per call, or none for unmatched combo text, so at most
                ' one label write happens.
                If cboMoviesVideosPP.Text = "Weekly" Then
                    Dim iSubTotal As Decimal = iMoviesVideosValue * Weekly
                    lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboMoviesVideosPP.Text = "Fortnightly" Then
                    Dim iSubTotal As Decimal = iMoviesVideosValue * Fortnightly
                    lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboMoviesVideosPP.Text = "Monthly" Then
                    Dim iSubTotal As Decimal = iMoviesVideosValue * Monthly
                    lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboMoviesVideosPP.Text = "Quarterly" Then
                    Dim iSubTotal As Decimal = iMoviesVideosValue * Quarterly
                    lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboMoviesVideosPP.Text = "6 Monthly" Then
                    Dim iSubTotal As Decimal = iMoviesVideosValue * SixMonthly
                    lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboMoviesVideosPP.Text = "Annually" Then
                    Dim iSubTotal As Decimal = iMoviesVideosValue * Annually
                    lblMoviesVideosSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                Else
                    'No option or has another entry
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtMoviesVideosValue.Focus()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for CDs and DVDs, reading the box named txtCDsDVDsValues; the period list must
    ''' match txtCDsDVDsValues_KeyUp.
    ''' </summary>
    Private Sub cboCDsDVDsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCDsDVDsPP.SelectedIndexChanged
        If txtCDsDVDsValues.Text = "" Then
            txtCDsDVDsValues.Text = "0"
        End If
        If IsNumeric(txtCDsDVDsValues.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtCDsDVDsValues.Focus()
        Else
            Try
            ' A negative entry such as "-10" passes IsNumeric and gives a negative subtotal,
            ' formatted as "-10.00" times the factor.
            Dim iCDsDVDsValues As Decimal = CDec(txtCDsDVDsValues.Text)
            If cboCDsDVDsPP.Text = "Weekly" Then
                Dim iSubTotal As Decimal = iCDsDVDsValues * Weekly
                lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboCDsDVDsPP.Text = "Fortnightly" Then
                Dim iSubTotal As Decimal = iCDsDVDsValues * Fortnightly
                lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboCDsDVDsPP.Text = "Monthly" Then
                Dim iSubTotal As Decimal = iCDsDVDsValues * Monthly
                lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboCDsDVDsPP.Text = "Quarterly" Then
                Dim iSubTotal As Decimal = iCDsDVDsValues * Quarterly
                lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboCDsDVDsPP.Text = "6 Monthly" Then
                Dim iSubTotal As Decimal = iCDsDVDsValues * SixMonthly
                lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            ElseIf cboCDsDVDsPP.Text = "Annually" Then
                Dim iSubTotal As Decimal = iCDsDVDsValues * Annually
                lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
            Else
                'No option or has another entry
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCDsDVDsValues.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the CDs and DVDs subtotal after each key release.
    ''' </summary>
    Private Sub txtCDsDVDsValues_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCDsDVDsValues.KeyUp
        If txtCDsDVDsValues.Text = "" Then
            txtCDsDVDsValues.Text = "0"
            MsgBox("Please supply a value for CDs and DVDs", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Keeps the label consistent with the "0" just written to the box.
            lblCDsDVDsSubTotal.Text = "0.00"
            txtCDsDVDsValues.Focus()
            txtCDsDVDsValues.SelectAll()
        Else
            If IsNumeric(txtCDsDVDsValues.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtCDsDVDsValues.Focus()
            Else
                Try
                Dim iCDsDVDsValues As Decimal = CDec(txtCDsDVDsValues.Text)
                ' Same six literals as the combo handler; adding a period means adding a branch
                ' here and in cboCDsDVDsPP_SelectedIndexChanged.
                If cboCDsDVDsPP.Text = "Weekly" Then
                    Dim iSubTotal As Decimal = iCDsDVDsValues * Weekly
                    lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboCDsDVDsPP.Text = "Fortnightly" Then
                    Dim iSubTotal As Decimal = iCDsDVDsValues * Fortnightly
                    lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboCDsDVDsPP.Text = "Monthly" Then
                    Dim iSubTotal As Decimal = iCDsDVDsValues * Monthly
                    lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboCDsDVDsPP.Text = "Quarterly" Then
                    Dim iSubTotal As Decimal = iCDsDVDsValues * Quarterly
                    lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboCDsDVDsPP.Text = "6 Monthly" Then
                    Dim iSubTotal As Decimal = iCDsDVDsValues * SixMonthly
                    lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                ElseIf cboCDsDVDsPP.Text = "Annually" Then
                    Dim iSubTotal As Decimal = iCDsDVDsValues * Annually
                    lblCDsDVDsSubTotal.Text = Format(iSubTotal, "#,###.00").ToString
                Else
                    'No option or has another entry
                End If
                Catch ex As OverflowException
                    ' After the overflow message, the label still shows the subtotal from the last
                    ' value that fit.
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtCDsDVDsValues.Focus()
                End Try
            End If
        End If
    End Sub

End Class
