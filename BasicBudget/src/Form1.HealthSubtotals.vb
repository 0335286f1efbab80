Option Explicit On


Imports System.Data.SqlClient
Imports BasicBudget.DataAccessLayer
Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Variables"
#Region "Constants"
#End Region
#End Region


    ''' <summary>
    ''' Recalculates the dentist yearly total each time a key is released in the amount box, using
    ''' the period currently shown in cmbDentistPP.
    ''' </summary>
    Private Sub txtDentistValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDentistValue.KeyUp

        ' Holds the dentist amount once converted. It is assigned only inside the Try below, after
        ' both guard branches have already returned on empty or non-numeric text.
        Dim DentistValue As Decimal

        ' An emptied box is put back to "0" and the total to "0.00" before returning, so the
        ' amount is never left blank. The message appears every time the field is cleared, e.g.
        ' after backspacing the last digit.
        If txtDentistValue.Text = "" Then

            txtDentistValue.Text = "0"
            ' MsgBox is modal, so the focus and selection calls below run only after the user
            ' dismisses the warning.
            MsgBox("Please supply a value for the dentist section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblDentistSub.Text = "0.00"
            txtDentistValue.Focus()
            ' Selecting the restored "0" lets the next digit replace it, so typing 7 gives "7"
            ' rather than "07".
            txtDentistValue.SelectAll()
            ' Leaving here skips the period branches, which would otherwise overwrite the "0.00"
            ' just written with the Format result for zero.
            Exit Sub

        ElseIf Not (IsNumeric(txtDentistValue.Text)) Then
            ' Text such as "12abc" lands here. The label is not touched, so it keeps showing the
            ' total from the last amount that converted.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDentistValue.Focus()
            ' Returning before the Try means CType is reached only with text IsNumeric accepted.
            ' That is why the Catch below handles overflow alone.
            Exit Sub
        End If

        ' The Try spans both the conversion and the multiplication. An amount beyond the Decimal
        ' range and a product beyond it can both end in the same "smaller value" message.
        Try
        ' IsNumeric and CType both follow the current culture's number format, so text that passes
        ' the check converts the same way.
        DentistValue = CType(Me.txtDentistValue.Text, Decimal)

        ' Matching is on the exact combo text, so these six strings must stay identical to the
        ' combo items. Any other text, including no selection, leaves the label unchanged. A very
        ' large amount times the multiplier can exceed the Decimal range and throw
        ' OverflowException.
        If cmbDentistPP.Text = "Weekly" Then

            ' Therapy1 is scoped to this branch, so each ElseIf declares its own variable under
            ' the same name. Nothing after the If can read the result except through the label.
            Dim Therapy1 As Decimal = (DentistValue * Weekly)

            ' "#,###.00" groups thousands and rounds to two places, e.g. 1234.5 weekly × 52 =
            ' 64,194.00. A zero total prints as ".00" because # suppresses the leading zero.
            lblDentistSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbDentistPP.Text = "Fortnightly" Then

            Dim Therapy1 As Decimal = (DentistValue * Fortnightly)

            ' The label text is rebuilt from the product each time and never added to. For
            ' example, a product of 0.5 shows as ".50", and 1234567.8 shows as "1,234,567.80".
            lblDentistSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbDentistPP.Text = "Monthly" Then

            Dim Therapy1 As Decimal = (DentistValue * Monthly)

            lblDentistSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbDentistPP.Text = "Quarterly" Then

            Dim Therapy1 As Decimal = (DentistValue * Quarterly)

            lblDentistSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbDentistPP.Text = "6 Monthly" Then

            ' Two payments a year, e.g. 90 every six months = 180.00.
            Dim Therapy1 As Decimal = (DentistValue * SixMonthly)

            lblDentistSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbDentistPP.Text = "Annually" Then

            ' If no branch matches, the handler ends quietly, with neither a message nor a write
            ' to lblDentistSub.
            Dim Therapy1 As Decimal = (DentistValue * Annually)

            lblDentistSub.Text = Format(Therapy1, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' The label keeps its previous total, and the oversized amount stays in the box for
            ' the user to shorten.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Unlike the empty case, there is no SelectAll here, so the entered digits are not
            ' selected for replacement.
            txtDentistValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the pay period changes, so the total follows the new multiplier without the amount
    ''' being retyped.
    ''' </summary>
    Private Sub cmbOptometristPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOptometristPP.SelectedIndexChanged

        ' This local is separate from the one in txtOptometristValue_KeyUp. The two handlers share
        ' only the controls, not any variable.
        Dim OpticianValue As Decimal

        ' Unlike the KeyUp handler, an empty amount is set to "0" with no message and the
        ' calculation carries on. The label then shows ".00" rather than "0.00". Assigning Text
        ' raises no KeyUp, so this does not re-enter txtOptometristValue_KeyUp.
        If txtOptometristValue.Text = "" Then

            ' No Exit Sub follows, so execution drops through to the conversion with "0". The
            ' matching period branch then writes the zero total.
            txtOptometristValue.Text = "0"

        ElseIf Not (IsNumeric(txtOptometristValue.Text)) Then

            ' Leaves the previous total in place and returns focus to the amount so it can be
            ' corrected.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOptometristValue.Focus()
            ' Exit here, unlike the empty branch, because CType on text such as "abc" would throw
            ' InvalidCastException, which the Catch below does not handle.
            Exit Sub

        End If

        Try
        ' Converts either the text the check above accepted or the "0" just written by the empty
        ' branch. In a culture that groups digits with commas, "1,000" passes IsNumeric and
        ' converts to 1000.
        OpticianValue = CType(Me.txtOptometristValue.Text, Decimal)

        If cmbOptometristPP.Text = "Weekly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Weekly)

            ' A negative amount passes IsNumeric and gives a negative total, e.g. -5 formats as
            ' "-5.00".
            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Fortnightly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Fortnightly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Monthly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Monthly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Quarterly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Quarterly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "6 Monthly" Then

            ' The comparison includes the digit and the space. A combo item worded differently,
            ' such as "Six Monthly", would match no branch and leave the total unchanged.
            Dim Therapy1 As Decimal = (OpticianValue * SixMonthly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Annually" Then

            Dim Therapy1 As Decimal = (OpticianValue * Annually)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' Same overflow handling as the dentist handler: the old total stays in
            ' lblOptometristSub.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOptometristValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the dentist handler. Both optometrist handlers write lblOptometristSub, so
    ''' their period strings and multipliers must stay in step or the total will change depending on
    ''' which control was used last.
    ''' </summary>
    Private Sub txtOptometristValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOptometristValue.KeyUp

        ' Declared ahead of the guards. Its value exists only during this call, so each key
        ' release converts the text afresh.
        Dim OpticianValue As Decimal

        If txtOptometristValue.Text = "" Then

            ' Putting "0" back keeps the box non-empty. A later period change then converts "0"
            ' instead of taking its own silent empty path.
            txtOptometristValue.Text = "0"
            MsgBox("Please supply a value for the optometrist section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Written directly rather than computed, so it shows "0.00" even when no period has
            ' been chosen yet.
            lblOptometristSub.Text = "0.00"
            txtOptometristValue.Focus()
            txtOptometristValue.SelectAll()
            ' Without this exit, the code below would convert "0" and overwrite the "0.00" with
            ' the Format result for zero.
            Exit Sub

        ElseIf Not (IsNumeric(txtOptometristValue.Text)) Then

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOptometristValue.Focus()
            ' Returning keeps CType from seeing text it cannot convert.
            Exit Sub

        End If

        Try
        ' The text is read again from the control rather than reused from the checks. Nothing
        ' changes it between the check and this line within one call.
        OpticianValue = CType(Me.txtOptometristValue.Text, Decimal)

        ' If the user has not picked a period yet, no branch matches and typing changes nothing on
        ' screen.
        If cmbOptometristPP.Text = "Weekly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Weekly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Fortnightly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Fortnightly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Monthly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Monthly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Quarterly" Then

            Dim Therapy1 As Decimal = (OpticianValue * Quarterly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "6 Monthly" Then

            Dim Therapy1 As Decimal = (OpticianValue * SixMonthly)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        ElseIf cmbOptometristPP.Text = "Annually" Then

            Dim Therapy1 As Decimal = (OpticianValue * Annually)

            lblOptometristSub.Text = Format(Therapy1, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' Reached when the product of amount and multiplier, or the amount itself, is beyond
            ' the Decimal range.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOptometristValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Pay-period change for the specialist. The empty and non-numeric rules match the optometrist
    ''' period handler.
    ''' </summary>
    Private Sub cmbSpecialistPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSpecialistPP.SelectedIndexChanged

        ' Holds the specialist amount for this call only. The KeyUp handler declares its own copy
        ' under the same name.
        Dim SpecialistValue As Decimal

        ' Set to "0" without a message, so a period chosen before any amount is entered yields a
        ' ".00" total.
        If txtSpecialistValue.Text = "" Then

            ' Execution continues to the conversion, so choosing a period on an empty box fills in
            ' "0" and computes a zero total without any warning.
            txtSpecialistValue.Text = "0"

        ElseIf Not (IsNumeric(txtSpecialistValue.Text)) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSpecialistValue.Focus()
            ' Keeps the invalid text in the box and the old total in lblSpecialistSub.
            Exit Sub
        End If

        Try
        ' Reached only with numeric text or the "0" just restored.
        SpecialistValue = CType(Me.txtSpecialistValue.Text, Decimal)

        If cmbSpecialistPP.Text = "Weekly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Weekly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Fortnightly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Fortnightly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Monthly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Monthly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Quarterly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Quarterly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "6 Monthly" Then

            ' Therapy1Result is block-scoped like Therapy1 in the dentist handler, so the repeated
            ' name in each branch does not clash.
            Dim Therapy1Result As Decimal = (SpecialistValue * SixMonthly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Annually" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Annually)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' The specialist total is left as it was before the failed calculation.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSpecialistValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Amount entry for the specialist. It must use the same strings and multipliers as
    ''' cmbSpecialistPP_SelectedIndexChanged, since both write lblSpecialistSub.
    ''' </summary>
    Private Sub txtSpecialistValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpecialistValue.KeyUp

        ' Declared before the empty and numeric checks, and assigned only after both have passed.
        Dim SpecialistValue As Decimal

        If txtSpecialistValue.Text = "" Then

            ' Restoring "0" before the message means the box is never blank while the dialog is
            ' open.
            txtSpecialistValue.Text = "0"
            MsgBox("Please supply a value for the specialist section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Cleared to "0.00" so the shown total matches the restored "0" amount, whatever
            ' period is selected.
            lblSpecialistSub.Text = "0.00"
            txtSpecialistValue.Focus()
            txtSpecialistValue.SelectAll()
            ' Skips the calculation so the "0.00" set above stays on screen.
            Exit Sub

        ElseIf Not (IsNumeric(txtSpecialistValue.Text)) Then
            ' Any key release, including arrow keys, reaches this check again while the text is
            ' still non-numeric, so the message can repeat until the text is corrected.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSpecialistValue.Focus()
            Exit Sub
        End If

        Try
        ' CType here follows the same culture rules as the IsNumeric check above.
        SpecialistValue = CType(Me.txtSpecialistValue.Text, Decimal)

        ' The period is read from cmbSpecialistPP at the moment of the key release, so a later
        ' period change is handled by the combo handler instead.
        If cmbSpecialistPP.Text = "Weekly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Weekly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Fortnightly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Fortnightly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Monthly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Monthly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Quarterly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Quarterly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "6 Monthly" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * SixMonthly)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbSpecialistPP.Text = "Annually" Then

            Dim Therapy1Result As Decimal = (SpecialistValue * Annually)

            lblSpecialistSub.Text = Format(Therapy1Result, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' Overflow leaves lblSpecialistSub showing its last good value.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSpecialistValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Pay-period change for the pharmacy. An empty amount becomes "0" silently; non-numeric text
    ''' keeps the previous total.
    ''' </summary>
    Private Sub cmbPharmacyPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPharmacyPP.SelectedIndexChanged

        ' Local to this call; the pharmacy KeyUp handler computes the same total independently
        ' from the same two controls.
        Dim PharmacyValue As Decimal

        If txtPharmacyValue.Text = "" Then

            ' No message here, so a period picked before an amount is entered simply yields a zero
            ' total.
            txtPharmacyValue.Text = "0"

        ElseIf Not (IsNumeric(txtPharmacyValue.Text)) Then

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPharmacyValue.Focus()
            ' Returning here leaves lblPharmacySub unchanged and skips the conversion that would
            ' fail on this text.
            Exit Sub

        End If

        Try
        ' Safe to convert at this point only because both guard branches above have run first.
        PharmacyValue = CType(Me.txtPharmacyValue.Text, Decimal)

        If cmbPharmacyPP.Text = "Weekly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Weekly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Fortnightly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Fortnightly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Monthly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Monthly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Quarterly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Quarterly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "6 Monthly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * SixMonthly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Annually" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Annually)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' The old pharmacy total stays displayed, and focus moves back to the amount for
            ' correction.
            txtPharmacyValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Amount entry for the pharmacy. It must use the same strings and multipliers as
    ''' cmbPharmacyPP_SelectedIndexChanged, since both write lblPharmacySub.
    ''' </summary>
    Private Sub txtPharmacyValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPharmacyValue.KeyUp

        ' Holds the converted pharmacy amount; it is not kept between key releases.
        Dim PharmacyValue As Decimal

        ' The "0.00" written here differs from the ".00" that Format produces for a zero total.
        If txtPharmacyValue.Text = "" Then

            txtPharmacyValue.Text = "0"
            MsgBox("Please supply a value for the pharmacy section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblPharmacySub.Text = "0.00"
            txtPharmacyValue.Focus()
            txtPharmacyValue.SelectAll()
            ' Exiting keeps the calculation from replacing "0.00" with the differently formatted
            ' zero.
            Exit Sub

        ElseIf Not (IsNumeric(txtPharmacyValue.Text)) Then

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPharmacyValue.Focus()
            Exit Sub

        End If

        Try
        ' Any numeric text reaches this line, including negative amounts and fractions with more
        ' than two places, which Format later rounds to two decimals.
        PharmacyValue = CType(Me.txtPharmacyValue.Text, Decimal)

        If cmbPharmacyPP.Text = "Weekly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Weekly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Fortnightly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Fortnightly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Monthly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Monthly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Quarterly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Quarterly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "6 Monthly" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * SixMonthly)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbPharmacyPP.Text = "Annually" Then

            Dim Therapy1Result As Decimal = (PharmacyValue * Annually)

            lblPharmacySub.Text = Format(Therapy1Result, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' Same message as the other sections; the total stays as it was.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPharmacyValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Pay-period change for the custom health item. The rules match the other period handlers.
    ''' </summary>
    Private Sub cmbHealthCustCatOnePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHealthCustCatOnePP.SelectedIndexChanged

        ' Holds the custom health item amount for this call only.
        Dim HealthCustCatOneValue As Decimal

        If txtHealthCustCatOneValue.Text = "" Then

            ' Filled silently, so the period change still produces a zero total for the custom
            ' item.
            txtHealthCustCatOneValue.Text = "0"

        ElseIf Not (IsNumeric(txtHealthCustCatOneValue.Text)) Then

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHealthCustCatOneValue.Focus()
            ' Non-numeric text stops the handler before conversion; the custom item total is left
            ' unchanged.
            Exit Sub

        End If

        Try
        ' Converts the accepted text or the "0" just restored.
        HealthCustCatOneValue = CType(Me.txtHealthCustCatOneValue.Text, Decimal)

        If cmbHealthCustCatOnePP.Text = "Weekly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Weekly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Fortnightly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Fortnightly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Monthly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Monthly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Quarterly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Quarterly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "6 Monthly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * SixMonthly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Annually" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Annually)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            ' The custom item total keeps its previous value when the product or the amount
            ' overflows.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHealthCustCatOneValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Amount entry for the custom health item. It must use the same strings and multipliers as
    ''' cmbHealthCustCatOnePP_SelectedIndexChanged, since both write lblHealthCustCatOneSub.
    ''' </summary>
    Private Sub txtHealthCustCatOneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHealthCustCatOneValue.KeyUp

        ' Declared ahead of the guards like the other amount locals in this file.
        Dim HealthCustCatOneValue As Decimal

        If txtHealthCustCatOneValue.Text = "" Then

            txtHealthCustCatOneValue.Text = "0"
            ' The message refers to "custom section one" because the item's label is user-defined.
            MsgBox("Please supply a value for custom section one", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Shown directly as "0.00" rather than going through the period branches.
            lblHealthCustCatOneSub.Text = "0.00"
            txtHealthCustCatOneValue.Focus()
            ' The restored "0" is selected, so the next digit typed replaces it.
            txtHealthCustCatOneValue.SelectAll()
            Exit Sub

        ElseIf Not (IsNumeric(txtHealthCustCatOneValue.Text)) Then

            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHealthCustCatOneValue.Focus()
            Exit Sub

        End If

        Try
        ' Reached only after the empty and non-numeric branches have exited.
        HealthCustCatOneValue = CType(Me.txtHealthCustCatOneValue.Text, Decimal)

        If cmbHealthCustCatOnePP.Text = "Weekly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Weekly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Fortnightly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Fortnightly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Monthly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Monthly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Quarterly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Quarterly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "6 Monthly" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * SixMonthly)

            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        ElseIf cmbHealthCustCatOnePP.Text = "Annually" Then

            Dim Therapy1Result As Decimal = (HealthCustCatOneValue * Annually)

            ' Annually is the last period checked. Other combo text falls through with no write to
            ' lblHealthCustCatOneSub.
            lblHealthCustCatOneSub.Text = Format(Therapy1Result, "#,###.00").ToString

        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' Focus returns to the custom amount so the oversized value can be edited.
            txtHealthCustCatOneValue.Focus()
        End Try

    End Sub
End Class
