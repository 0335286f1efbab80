' Keeps subtotal labels on the budget form in step with five amount rows: butcher, alcohol and
' three custom sections. Each row has a text box whose KeyUp handler checks the typed amount, and
' four of the rows also have a combo box whose SelectedIndexChanged handler reruns the same
' calculation when the period changes. Both paths convert the text to Decimal and multiply it by
' the factor matching the chosen period (Weekly, Fortnightly, Monthly, Quarterly, SixMonthly or
' Annually). The product goes into the row's Sub label with thousands separators and two decimals.
' The handlers share no state beyond the controls themselves, so each label shows the result of
' whichever handler ran last for its row.
#Region "imports"
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports DataAccesslayer.clsPIT
Imports DataAccesslayer.modDB
#End Region
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Constants"
#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region "Control event handlers"
    ''' <summary>
    ''' Recalculates the butcher subtotal after every key release, so the label follows the text as
    ''' it is typed. Because it fires on every keystroke, clearing the box with Backspace reaches
    ''' the empty-input branch at once, and the message box appears before a replacement can be
    ''' typed.
    ''' </summary>
    Private Sub txtButcherValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtButcherValue.KeyUp
        ' Empty text is handled before any conversion, because CType of an empty string to Decimal
        ' throws an InvalidCastException, and that exception is outside the Try below.
        If txtButcherValue.Text = "" Then
            ' Writing "0" back leaves the box holding a number that can be converted. Assigning
            ' Text in code does not raise KeyUp, so this handler does not run again.
            txtButcherValue.Text = "0"
            MsgBox("Please supply a value for the butcher section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The label is set here directly because Exit Sub skips the calculation that would
            ' otherwise write it.
            lblButcherSub.Text = "0.00"
            txtButcherValue.Focus()
            ' Selecting the inserted "0" lets the next keystroke replace it instead of being added
            ' after it, so typing 5 gives "5" rather than "05".
            txtButcherValue.SelectAll()
            Exit Sub
        Else
            ' IsNumeric rejects text such as "12a" before the conversion. When it does, the label
            ' keeps its previous subtotal, so it can show a figure for an older amount until a
            ' valid number is typed.
            If IsNumeric(txtButcherValue.Text) <> True Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtButcherValue.Focus()
            Else
                ' Only OverflowException is caught. Decimal multiplication throws it when the
                ' product exceeds the Decimal range, and the Catch turns that into a message
                ' instead of an unhandled error.
                Try
                Dim txtValueAsNumber As Decimal = CType(txtButcherValue.Text, Decimal)
                ' The period is chosen by comparing the combo's displayed text with six fixed
                ' strings, so the combo's items must match these exactly. Text that matches none
                ' of them, including an empty selection, leaves the label unchanged.
                If cmbButcherPP.Text = "Weekly" Then
                    ' Each branch differs only in which factor multiplies the amount. For example,
                    ' 12.50 with "Weekly" selected puts 12.50 times Weekly into the label.
                    Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                    ' The "#,###.00" pattern adds group separators and always two decimals but
                    ' drops a leading zero, so 1234.5 shows as "1,234.50" and 0.5 as ".50". Format
                    ' already returns a String, so the trailing ToString returns the same text.
                    lblButcherSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbButcherPP.Text = "Fortnightly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                    lblButcherSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbButcherPP.Text = "Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                    lblButcherSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbButcherPP.Text = "Quarterly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                    lblButcherSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbButcherPP.Text = "6 Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                    lblButcherSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbButcherPP.Text = "Annually" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                    lblButcherSub.Text = Format(CalcOutput, "#,###.00").ToString()
                End If
                Catch ex As OverflowException
                    ' The label is not reset here, so it keeps the last subtotal that was
                    ' calculated successfully.
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtButcherValue.Focus()
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs when the alcohol period changes. It reuses the amount already in the text box, so the
    ''' subtotal follows the new period without anything being typed.
    ''' </summary>
    Private Sub cmbAlcoholPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlcoholPP.SelectedIndexChanged
        ' An empty box is filled with "0" silently and the calculation goes on, with no message as
        ' in the KeyUp path. Zero times any factor, formatted by the pattern below, gives ".00".
        If txtAlcoholValue.Text = "" Then
            txtAlcoholValue.Text = "0"
        End If
        ' A non-numeric amount stops the recalculation, so the label keeps the figure for the
        ' previous period until the text is changed and a key is released.
        If IsNumeric(txtAlcoholValue.Text) <> True Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtAlcoholValue.Focus()
            Exit Sub
        Else
            Try
            ' The conversion and the six period branches match txtAlcoholValue_KeyUp. The two must
            ' stay identical, or the label's value would depend on which control the user touched
            ' last.
            Dim txtValueAsNumber As Decimal = CType(txtAlcoholValue.Text, Decimal)
            If cmbAlcoholPP.Text = "Weekly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbAlcoholPP.Text = "Fortnightly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbAlcoholPP.Text = "Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbAlcoholPP.Text = "Quarterly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbAlcoholPP.Text = "6 Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbAlcoholPP.Text = "Annually" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
            End If
            Catch ex As OverflowException
                ' Focus moves to the amount box rather than the combo, since it is the amount that
                ' has to be made smaller.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtAlcoholValue.Focus()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Alcohol version of the butcher KeyUp logic: it checks the typed amount and recalculates with
    ''' whatever period cmbAlcoholPP currently shows.
    ''' </summary>
    Private Sub txtAlcoholValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAlcoholValue.KeyUp
        If txtAlcoholValue.Text = "" Then
            txtAlcoholValue.Text = "0"
            ' The message names the section, so the user knows which row was emptied.
            MsgBox("Please supply a value for the alcohol section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblAlcoholSub.Text = "0.00"
            txtAlcoholValue.Focus()
            txtAlcoholValue.SelectAll()
            Exit Sub
        Else
            ' The non-numeric branch has no Exit Sub, but the Else structure still skips the
            ' calculation, so the label is left unchanged.
            If IsNumeric(txtAlcoholValue.Text) <> True Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtAlcoholValue.Focus()
            Else
                Try
                Dim txtValueAsNumber As Decimal = CType(txtAlcoholValue.Text, Decimal)
                ' If no period has been picked yet, none of these branches match and the label is
                ' left as it was. A subtotal therefore appears only once both an amount and a
                ' period are set.
                If cmbAlcoholPP.Text = "Weekly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                    lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbAlcoholPP.Text = "Fortnightly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                    lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbAlcoholPP.Text = "Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                    lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbAlcoholPP.Text = "Quarterly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                    lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbAlcoholPP.Text = "6 Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                    lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbAlcoholPP.Text = "Annually" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                    lblAlcoholSub.Text = Format(CalcOutput, "#,###.00").ToString()
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtAlcoholValue.Focus()
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Custom row one follows the same pattern as the alcohol row. This handler recalculates from
    ''' txtFoodCustOneValue whenever cmbFoodCustOnePP changes.
    ''' </summary>
    Private Sub cmbFoodCustOnePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFoodCustOnePP.SelectedIndexChanged
        ' As in the alcohol handler, an empty amount becomes "0" without a message, so changing
        ' the period on an untouched row writes a zero subtotal.
        If txtFoodCustOneValue.Text = "" Then
            txtFoodCustOneValue.Text = "0"
        End If
        If IsNumeric(txtFoodCustOneValue.Text) <> True Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFoodCustOneValue.Focus()
            Exit Sub
        Else
            Try
            ' Any edit to this conversion or to the branches must be copied into
            ' txtFoodCustOneValue_KeyUp, which repeats the same steps for the same label.
            Dim txtValueAsNumber As Decimal = CType(txtFoodCustOneValue.Text, Decimal)
            If cmbFoodCustOnePP.Text = "Weekly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustOnePP.Text = "Fortnightly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustOnePP.Text = "Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustOnePP.Text = "Quarterly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustOnePP.Text = "6 Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustOnePP.Text = "Annually" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtFoodCustOneValue.Focus()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Recalculates custom row one on each key release, with the same empty, non-numeric and
    ''' overflow handling as the other KeyUp handlers.
    ''' </summary>
    Private Sub txtFoodCustOneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFoodCustOneValue.KeyUp
        If txtFoodCustOneValue.Text = "" Then
            txtFoodCustOneValue.Text = "0"
            MsgBox("Please supply a value for custom section one", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblFoodCustOneSub.Text = "0.00"
            txtFoodCustOneValue.Focus()
            ' SelectAll after Focus highlights the inserted zero, so the user can type over it
            ' straight away.
            txtFoodCustOneValue.SelectAll()
            Exit Sub
        Else
            If IsNumeric(txtFoodCustOneValue.Text) <> True Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtFoodCustOneValue.Focus()
            Else
                Try
                ' The amount is read from the box and the period from cmbFoodCustOnePP at the
                ' moment of the key release, so the two controls are always combined in their
                ' current state.
                Dim txtValueAsNumber As Decimal = CType(txtFoodCustOneValue.Text, Decimal)
                If cmbFoodCustOnePP.Text = "Weekly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                    lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustOnePP.Text = "Fortnightly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                    lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustOnePP.Text = "Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                    lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustOnePP.Text = "Quarterly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                    lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustOnePP.Text = "6 Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                    lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustOnePP.Text = "Annually" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                    lblFoodCustOneSub.Text = Format(CalcOutput, "#,###.00").ToString()
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtFoodCustOneValue.Focus()
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Period-change handler for custom row two. It keeps lblFoodCustTwoSub consistent with the
    ''' amount already in txtFoodCustTwoValue.
    ''' </summary>
    Private Sub cmbFoodCustTwoPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFoodCustTwoPP.SelectedIndexChanged
        If txtFoodCustTwoValue.Text = "" Then
            txtFoodCustTwoValue.Text = "0"
        End If
        If IsNumeric(txtFoodCustTwoValue.Text) <> True Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFoodCustTwoValue.Focus()
            ' Exit Sub leaves both the text and the label untouched, so the invalid entry stays in
            ' place for the user to correct.
            Exit Sub
        Else
            Try
            Dim txtValueAsNumber As Decimal = CType(txtFoodCustTwoValue.Text, Decimal)
            If cmbFoodCustTwoPP.Text = "Weekly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustTwoPP.Text = "Fortnightly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustTwoPP.Text = "Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustTwoPP.Text = "Quarterly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustTwoPP.Text = "6 Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustTwoPP.Text = "Annually" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtFoodCustTwoValue.Focus()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Key-release handler for custom row two. Its result must match
    ''' cmbFoodCustTwoPP_SelectedIndexChanged for the same amount and period.
    ''' </summary>
    Private Sub txtFoodCustTwoValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFoodCustTwoValue.KeyUp
        If txtFoodCustTwoValue.Text = "" Then
            txtFoodCustTwoValue.Text = "0"
            MsgBox("Please supply a value for custom section two", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The label is written as "0.00" here, while a zero calculated through the format
            ' pattern shows as ".00".
            lblFoodCustTwoSub.Text = "0.00"
            txtFoodCustTwoValue.Focus()
            txtFoodCustTwoValue.SelectAll()
            Exit Sub
        Else
            If IsNumeric(txtFoodCustTwoValue.Text) <> True Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtFoodCustTwoValue.Focus()
            Else
                Try
                Dim txtValueAsNumber As Decimal = CType(txtFoodCustTwoValue.Text, Decimal)
                If cmbFoodCustTwoPP.Text = "Weekly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                    lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustTwoPP.Text = "Fortnightly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                    lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustTwoPP.Text = "Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                    lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustTwoPP.Text = "Quarterly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                    lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustTwoPP.Text = "6 Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                    lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustTwoPP.Text = "Annually" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                    lblFoodCustTwoSub.Text = Format(CalcOutput, "#,###.00").ToString()
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtFoodCustTwoValue.Focus()
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Period-change handler for custom row three. It converts the existing amount and multiplies
    ''' it by the factor for the newly shown period.
    ''' </summary>
    Private Sub cmbFoodCustThreePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFoodCustThreePP.SelectedIndexChanged
        If txtFoodCustThreeValue.Text = "" Then
            txtFoodCustThreeValue.Text = "0"
        End If
        If IsNumeric(txtFoodCustThreeValue.Text) <> True Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFoodCustThreeValue.Focus()
            Exit Sub
        Else
            Try
            ' A value that passes IsNumeric is converted here. The Catch below covers only an
            ' overflow, such as a large amount multiplied by a factor greater than one.
            Dim txtValueAsNumber As Decimal = CType(txtFoodCustThreeValue.Text, Decimal)
            If cmbFoodCustThreePP.Text = "Weekly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustThreePP.Text = "Fortnightly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustThreePP.Text = "Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustThreePP.Text = "Quarterly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustThreePP.Text = "6 Monthly" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
            ElseIf cmbFoodCustThreePP.Text = "Annually" Then
                Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtFoodCustThreeValue.Focus()
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Key-release handler for custom row three. Like the other KeyUp handlers, it writes the
    ''' subtotal only when the text is numeric and the period matches one of the six strings.
    ''' </summary>
    Private Sub txtFoodCustThreeValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFoodCustThreeValue.KeyUp
        If txtFoodCustThreeValue.Text = "" Then
            txtFoodCustThreeValue.Text = "0"
            MsgBox("Please supply a value for custom section three", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblFoodCustThreeSub.Text = "0.00"
            txtFoodCustThreeValue.Focus()
            txtFoodCustThreeValue.SelectAll()
            Exit Sub
        Else
            If IsNumeric(txtFoodCustThreeValue.Text) <> True Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtFoodCustThreeValue.Focus()
            Else
                Try
                Dim txtValueAsNumber As Decimal = CType(txtFoodCustThreeValue.Text, Decimal)
                ' The branch order does not matter, because the six strings are distinct and at
                ' most one of them can equal the combo text.
                If cmbFoodCustThreePP.Text = "Weekly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Weekly
                    lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustThreePP.Text = "Fortnightly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Fortnightly
                    lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustThreePP.Text = "Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Monthly
                    lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustThreePP.Text = "Quarterly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Quarterly
                    lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustThreePP.Text = "6 Monthly" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * SixMonthly
                    lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
                ElseIf cmbFoodCustThreePP.Text = "Annually" Then
                    Dim CalcOutput As Decimal = txtValueAsNumber * Annually
                    lblFoodCustThreeSub.Text = Format(CalcOutput, "#,###.00").ToString()
                End If
                Catch ex As OverflowException
                    ' After an overflow the label keeps its earlier value, and focus returns to
                    ' the amount box so a smaller number can be entered.
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtFoodCustThreeValue.Focus()
                End Try
            End If
        End If
    End Sub

#End Region

End Class
