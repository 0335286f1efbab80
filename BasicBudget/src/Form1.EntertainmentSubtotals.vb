' Recalculates the subtotal labels for five entertainment expenses on Form1 when the user changes
' an amount or its payment period. Each handler reads the category's amount text box and replaces
' an empty box with 0. It rejects text that IsNumeric refuses, converts the rest with CDec and
' multiplies it by the multiplier picked by the period combo box's text. The product goes to the
' category's label, formatted as "#,###.00". A category's combo handler and key-up handler write
' the same label, so whichever ran last decides the shown subtotal; Registrations has only the
' combo handler.
Option Strict On

Imports DataAccessLayer.modMain
Imports DataAccessLayer.commonSQL
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Private Constants "
#End Region

#Region " Clubs and Hobbies "
    ''' <summary>
    ''' Runs when the clubs and hobbies period changes and recomputes the subtotal from the amount
    ''' already in the box, so switching period needs no retyping.
    ''' </summary>
    Private Sub cboClubsHobbiesPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboClubsHobbiesPP.SelectedIndexChanged
        ' An empty string compares equal to Nothing in Visual Basic, so a blank box is quietly
        ' treated as zero here, with no warning, unlike the key-up handler.
        If txtClubsHobbiesValues.Text = Nothing Then
            txtClubsHobbiesValues.Text = "0"
        End If
        ' Because of this gate, CDec below only ever sees text Visual Basic already accepts as a
        ' number; on rejection the label keeps its previous subtotal.
        If Not IsNumeric(txtClubsHobbiesValues.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtClubsHobbiesValues.Focus()
            Exit Sub
        End If
        Dim decValue As Decimal
        Dim decResult As Decimal

        ' The Try covers both conversion and multiplication, since CDec of an overly long number
        ' and a Decimal product past its range each raise OverflowException.
        Try
        decValue = CDec(txtClubsHobbiesValues.Text)
        ' Only these six exact period strings are handled; any other combo text falls through
        ' every branch and leaves the label as it was.
        If cboClubsHobbiesPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            ' "#,###.00" groups thousands and forces two decimals: 1234.5 shows as "1,234.50", but
            ' since the integer part uses only #, 0.5 shows as ".50" and zero as ".00".
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboClubsHobbiesPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboClubsHobbiesPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboClubsHobbiesPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboClubsHobbiesPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboClubsHobbiesPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' Only overflow is caught; the old subtotal stays on screen and focus goes back to the
            ' amount so the user can shorten it.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtClubsHobbiesValues.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Fires on every key release in the clubs and hobbies amount, so the subtotal follows typing
    ''' live; navigation keys such as arrows just recompute the same value.
    ''' </summary>
    Private Sub txtClubsHobbiesValues_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtClubsHobbiesValues.KeyUp
        ' Reached when Backspace or Delete removes the last character; this path warns, writes 0
        ' back and resets the label to "0.00" directly, bypassing the formatter.
        If txtClubsHobbiesValues.Text = Nothing Then
            txtClubsHobbiesValues.Text = "0"
            MsgBox("Please supply a value for clubs and hobbies", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblClubsHobbiesSubTotal.Text = "0.00"
            txtClubsHobbiesValues.Focus()
            ' Selecting the inserted 0 makes the next keystroke replace it, so typing 5 gives "5"
            ' rather than "05".
            txtClubsHobbiesValues.SelectAll()
            Exit Sub
        End If
        ' Input such as "12a" stops here with an error box, and the label still shows the subtotal
        ' from the last valid text.
        If Not IsNumeric(txtClubsHobbiesValues.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtClubsHobbiesValues.Focus()
            Exit Sub
        End If

        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        decValue = CDec(txtClubsHobbiesValues.Text)
        ' This dispatch must stay identical to the combo handler's; if the two drift apart, the
        ' same amount and period would show different subtotals depending on which control changed
        ' last.
        If cboClubsHobbiesPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboClubsHobbiesPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboClubsHobbiesPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboClubsHobbiesPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboClubsHobbiesPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboClubsHobbiesPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblClubsHobbiesSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtClubsHobbiesValues.Focus()
        End Try
    End Sub
#End Region

#Region " Entertainment Custom One "
    ''' <summary>
    ''' Same recalculation as clubs and hobbies, applied to the first custom entertainment entry and
    ''' its own subtotal label.
    ''' </summary>
    Private Sub cboEnterCusOnePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboEnterCusOnePP.SelectedIndexChanged
        ' Blank becomes 0 silently so that choosing a period before typing any amount still
        ' produces a subtotal, which the format below renders as ".00".
        If txtEnterCusOneValue.Text = Nothing Then
            txtEnterCusOneValue.Text = "0"
        End If
        If Not IsNumeric(txtEnterCusOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusOneValue.Focus()
            Exit Sub
        End If
        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        ' CDec sits inside the Try so a number too large for Decimal reports as overflow instead
        ' of escaping the handler.
        decValue = CDec(txtEnterCusOneValue.Text)
        If cboEnterCusOnePP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusOnePP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusOnePP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusOnePP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusOnePP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusOnePP.Text = "Annually" Then
            decResult = decValue * Annually
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The label is not cleared here, so after an overflow it still shows the last subtotal
            ' that fit.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusOneValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Live recalculation for custom entry one as each key is released, mirroring the period
    ''' handler's arithmetic.
    ''' </summary>
    Private Sub txtEnterCusOneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtEnterCusOneValue.KeyUp
        ' Unlike the period handler, an emptied box triggers a warning before 0 is restored.
        If txtEnterCusOneValue.Text = Nothing Then
            txtEnterCusOneValue.Text = "0"
            MsgBox("Please supply a value for custom entry one", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblEnterCusOneSubTotal.Text = "0.00"
            txtEnterCusOneValue.Focus()
            ' With the 0 selected, typing overwrites it instead of appending to it.
            txtEnterCusOneValue.SelectAll()
            Exit Sub
        End If
        ' Reaching here means the box is non-empty but not numeric; exiting keeps CDec from ever
        ' seeing that text.
        If Not IsNumeric(txtEnterCusOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusOneValue.Focus()
            Exit Sub
        End If

        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        decValue = CDec(txtEnterCusOneValue.Text)
        ' Per-keystroke dispatch on the period text; a period outside the six listed leaves the
        ' subtotal unchanged.
        If cboEnterCusOnePP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusOnePP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusOnePP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusOnePP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusOnePP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusOnePP.Text = "Annually" Then
            decResult = decValue * Annually
            lblEnterCusOneSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusOneValue.Focus()
        End Try
    End Sub
#End Region

#Region " Entertainment Custom Two "
    ''' <summary>
    ''' Period handler for the second custom entry; it follows the same empty-to-zero, numeric
    ''' check, multiply and format sequence as the others.
    ''' </summary>
    Private Sub cboEnterCusTwoPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboEnterCusTwoPP.SelectedIndexChanged
        ' Zero stands in for a missing amount so the period change never stops on an empty box.
        If txtEnterCusTwoValue.Text = Nothing Then
            txtEnterCusTwoValue.Text = "0"
        End If
        If Not IsNumeric(txtEnterCusTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusTwoValue.Focus()
            Exit Sub
        End If
        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        ' Any OverflowException from this conversion or the multiplications below lands in the
        ' single Catch.
        decValue = CDec(txtEnterCusTwoValue.Text)
        If cboEnterCusTwoPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusTwoPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusTwoPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusTwoPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusTwoPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboEnterCusTwoPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusTwoValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Key-up recalculation for custom entry two, writing the same label as the period handler
    ''' above.
    ''' </summary>
    Private Sub txtEnterCusTwoValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtEnterCusTwoValue.KeyUp
        ' Clearing the box restores 0, warns and shows "0.00"; the exit keeps the code below from
        ' recomputing that zero as ".00".
        If txtEnterCusTwoValue.Text = Nothing Then
            txtEnterCusTwoValue.Text = "0"
            MsgBox("Please supply a value for cutsom entry two", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblEnterCusTwoSubTotal.Text = "0.00"
            txtEnterCusTwoValue.Focus()
            ' Focus plus SelectAll leaves the restored 0 highlighted for immediate replacement.
            txtEnterCusTwoValue.SelectAll()
            Exit Sub
        End If
        ' Non-numeric text is refused before conversion, and the previous subtotal is left on the
        ' label.
        If Not IsNumeric(txtEnterCusTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusTwoValue.Focus()
            Exit Sub
        End If

        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        decValue = CDec(txtEnterCusTwoValue.Text)
        ' Must match the branches in cboEnterCusTwoPP_SelectedIndexChanged so both paths agree on
        ' the subtotal.
        If cboEnterCusTwoPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusTwoPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusTwoPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusTwoPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusTwoPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboEnterCusTwoPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblEnterCusTwoSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtEnterCusTwoValue.Focus()
        End Try
    End Sub
#End Region

#Region " Registrations "
    ''' <summary>
    ''' The registration subtotal is recomputed only here, when the period changes; editing the
    ''' amount alone does not refresh this label in this file.
    ''' </summary>
    Private Sub cboRegistrationPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboRegistrationPP.SelectedIndexChanged
        ' Because nothing reacts to typing in the registration amount, this is also where a blank
        ' amount first becomes 0.
        If txtRegistrationValue.Text = Nothing Then
            txtRegistrationValue.Text = "0"
        End If
        ' A bad amount is reported only when the period changes, since this is the sole place in
        ' this file that checks the registration text.
        If Not IsNumeric(txtRegistrationValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRegistrationValue.Focus()
            Exit Sub
        End If
        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        decValue = CDec(txtRegistrationValue.Text)
        ' Each matching branch multiplies once; the result is Decimal, so cents survive without
        ' binary rounding before formatting.
        If cboRegistrationPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblRegistrationSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboRegistrationPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblRegistrationSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboRegistrationPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblRegistrationSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboRegistrationPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblRegistrationSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboRegistrationPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblRegistrationSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboRegistrationPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblRegistrationSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' After the warning the user must change the period again to refresh the label,
            ' because typing into the amount triggers no recalculation here.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRegistrationValue.Focus()
        End Try
    End Sub
#End Region

#Region " Sports and Fitness "
    ''' <summary>
    ''' Period handler for sports and fitness, sharing the validate, multiply and format steps of
    ''' the other categories.
    ''' </summary>
    Private Sub cboSportsFitnessPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cboSportsFitnessPP.SelectedIndexChanged
        ' An empty amount is read as zero without a message when only the period moves.
        If txtSportsFitnessValues.Text = Nothing Then
            txtSportsFitnessValues.Text = "0"
        End If
        If Not IsNumeric(txtSportsFitnessValues.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSportsFitnessValues.Focus()
            Exit Sub
        End If
        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        ' Conversion is inside the Try so oversized input is reported rather than left unhandled.
        decValue = CDec(txtSportsFitnessValues.Text)
        ' Branch order does not matter because the six strings are distinct, but an unlisted
        ' period leaves the label unchanged.
        If cboSportsFitnessPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboSportsFitnessPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboSportsFitnessPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboSportsFitnessPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboSportsFitnessPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString

        ElseIf cboSportsFitnessPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            ' The subtotal from before the overflow stays visible while focus returns to the
            ' amount.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSportsFitnessValues.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Fires on every key release in the sports and fitness amount, keeping its subtotal current
    ''' while typing.
    ''' </summary>
    Private Sub txtSportsFitnessValues_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtSportsFitnessValues.KeyUp
        ' An emptied box is refilled with 0, a warning is shown and the label is reset to "0.00"
        ' before exiting.
        If txtSportsFitnessValues.Text = Nothing Then
            txtSportsFitnessValues.Text = "0"
            MsgBox("Please supply a value for sports and fitness", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblSportsFitnessSubTotal.Text = "0.00"
            txtSportsFitnessValues.Focus()
            ' Highlighting the restored 0 means the next digit typed replaces it.
            txtSportsFitnessValues.SelectAll()
            Exit Sub
        End If
        ' Exiting on non-numeric text protects CDec, and the label keeps its last valid value.
        If Not IsNumeric(txtSportsFitnessValues.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSportsFitnessValues.Focus()
            Exit Sub
        End If

        Dim decValue As Decimal
        Dim decResult As Decimal

        Try
        decValue = CDec(txtSportsFitnessValues.Text)
        ' Same six-way dispatch as the period handler above; keep both in step when adding or
        ' renaming a period.
        If cboSportsFitnessPP.Text = "Weekly" Then
            decResult = decValue * Weekly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboSportsFitnessPP.Text = "Fortnightly" Then
            decResult = decValue * Fortnightly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboSportsFitnessPP.Text = "Monthly" Then
            decResult = decValue * Monthly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboSportsFitnessPP.Text = "Quarterly" Then
            decResult = decValue * Quarterly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboSportsFitnessPP.Text = "6 Monthly" Then
            decResult = decValue * SixMonthly
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString
        ElseIf cboSportsFitnessPP.Text = "Annually" Then
            decResult = decValue * Annually
            lblSportsFitnessSubTotal.Text = Format(decResult, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' Only overflow is handled; the user is sent back to the amount to enter something
            ' smaller.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSportsFitnessValues.Focus()
        End Try
    End Sub
#End Region

End Class
