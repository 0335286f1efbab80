' Recomputes row subtotals as the user edits two custom "other" sections and three income rows for
' full time, part time and overtime pay. Each row has a period combo box and a value text box, and
' the events of both controls run the same steps. They default or reject the text, convert it with
' CDec, multiply it by the form member named after the chosen period (Weekly, Fortnightly,
' Monthly, Quarterly, SixMonthly or Annually), and write the product to that row's subtotal label.
' The income handlers also set their combined subtotal label to "Recalculate" and blank
' lblAnnualIncomeTotal, which all three income rows share.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO.Path
Imports Microsoft.Win32

Imports SHDocVw

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Subs for the Other Custom Sections"

    ''' <summary>
    ''' Runs when a different period is picked for custom one, so the subtotal follows the new
    ''' period without the value being retyped. Unlike the KeyUp handler, it fills an empty box with
    ''' "0" silently and carries on with the calculation.
    ''' </summary>
    Private Sub cmbOtherCustOnePP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOtherCustOnePP.SelectedIndexChanged
        Dim dDocValue As Decimal

        ' Setting Text from code does not raise KeyUp, so this default cannot re-enter
        ' txtOtherCustOneValue_KeyUp. With "0" the product is zero and the label shows ".00".
        If txtOtherCustOneValue.Text = "" Then
            txtOtherCustOneValue.Text = "0"
        End If

        ' Rejects text that CDec could not read, such as "12a". The early exit leaves the label's
        ' previous subtotal on screen, so it can disagree with the box until a valid number is
        ' entered.
        If Not IsNumeric(txtOtherCustOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustOneValue.Focus()
            Exit Sub
        End If

        ' CDec throws OverflowException for a number beyond Decimal's range, and the
        ' multiplication below can also overflow for a very large value. In either case the Catch
        ' shows a message and no label is assigned.
        Try
        dDocValue = CDec(txtOtherCustOneValue.Text)

        ' The combo text picks the multiplier. Text that matches none of the six strings assigns
        ' nothing and leaves the label as it was. The branches differ only in that multiplier.
        If cmbOtherCustOnePP.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            ' The pattern groups thousands and forces two decimals but no integer digit: 1234.5
            ' shows as "1,234.50", 0.75 as ".75" and zero as ".00".
            lblOtherCustOneSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblOtherCustOneSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblOtherCustOneSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblOtherCustOneSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblOtherCustOneSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblOtherCustOneSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If
        Catch ex As OverflowException
            ' Focus goes back to the value box so the user can shorten the number at once.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustOneValue.Focus()
        End Try


    End Sub

    ''' <summary>
    ''' Fires on every key release in the custom one box, including keys that change nothing, so the
    ''' subtotal is recomputed as the user types. Its calculation matches
    ''' cmbOtherCustOnePP_SelectedIndexChanged; only the empty-box handling differs.
    ''' </summary>
    Private Sub txtOtherCustOneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOtherCustOneValue.KeyUp
        Dim dDocValue As Decimal

        ' An empty box, for example after deleting the last digit, is refilled with "0" and the
        ' user is warned. The label is then set directly to "0.00" instead of going through
        ' Format.
        If txtOtherCustOneValue.Text = "" Then
            txtOtherCustOneValue.Text = "0"
            MsgBox("Please supply a value for the custom one section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblOtherCustOneSub.Text = "0.00"
            txtOtherCustOneValue.Focus()
            ' Selecting the inserted "0" lets the next typed digit replace it. Typing 5 then gives
            ' "5" rather than "05".
            txtOtherCustOneValue.SelectAll()
            Exit Sub
        End If

        ' Non-numeric text exits here with the old subtotal still showing, just as in the period
        ' handler.
        If Not IsNumeric(txtOtherCustOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustOneValue.Focus()
            Exit Sub
        End If

        ' From here on the steps are identical to the period handler: parse, choose the multiplier
        ' from the period text, and format into lblOtherCustOneSub.
        Try
        dDocValue = CDec(txtOtherCustOneValue.Text)

        If cmbOtherCustOnePP.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblOtherCustOneSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblOtherCustOneSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblOtherCustOneSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblOtherCustOneSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblOtherCustOneSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbOtherCustOnePP.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblOtherCustOneSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustOneValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same steps as the custom one period handler to txtOtherCustTwoValue,
    ''' cmbOtherCustTwoPP and lblOtherCustTwoSub. The two custom rows share no variables or labels,
    ''' so changing one never alters the other's subtotal.
    ''' </summary>
    Private Sub cmbOtherCustTwoPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOtherCustTwoPP.SelectedIndexChanged
        Dim dDocValue As Decimal

        ' Defaulting without a message means a period change on an untouched row still produces a
        ' zero subtotal rather than a rejection.
        If txtOtherCustTwoValue.Text = "" Then
            txtOtherCustTwoValue.Text = "0"
        End If

        If Not IsNumeric(txtOtherCustTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustTwoValue.Focus()
            Exit Sub
        End If

        Try
        dDocValue = CDec(txtOtherCustTwoValue.Text)

        ' Example: a value of 20 with "Monthly" selected stores 20 * Monthly, formatted, in
        ' lblOtherCustTwoSub. Every row in this file uses that same Monthly member for that
        ' period.
        If cmbOtherCustTwoPP.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblOtherCustTwoSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblOtherCustTwoSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblOtherCustTwoSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblOtherCustTwoSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblOtherCustTwoSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblOtherCustTwoSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustTwoValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Key-release counterpart for custom two. It differs from the custom one version only in the
    ''' controls it reads and writes and in the wording of its empty-value message.
    ''' </summary>
    Private Sub txtOtherCustTwoValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOtherCustTwoValue.KeyUp
        Dim dDocValue As Decimal

        ' Same empty-box reset as custom one: the box gets "0", the label gets "0.00", and the
        ' focus and selection are prepared for retyping.
        If txtOtherCustTwoValue.Text = "" Then
            txtOtherCustTwoValue.Text = "0"
            MsgBox("Please supply a value for the custom two section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblOtherCustTwoSub.Text = "0.00"
            txtOtherCustTwoValue.Focus()
            txtOtherCustTwoValue.SelectAll()
            Exit Sub
        End If

        If Not IsNumeric(txtOtherCustTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustTwoValue.Focus()
            Exit Sub
        End If

        Try
        dDocValue = CDec(txtOtherCustTwoValue.Text)

        If cmbOtherCustTwoPP.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblOtherCustTwoSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblOtherCustTwoSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblOtherCustTwoSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblOtherCustTwoSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblOtherCustTwoSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbOtherCustTwoPP.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblOtherCustTwoSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtOtherCustTwoValue.Focus()
        End Try


    End Sub

    ''' <summary>
    ''' Period handler for the full time income row. Besides updating lblFulltimeSelfSub, it marks
    ''' lblCombinedFullTimeSub as needing recomputation and blanks the annual income total.
    ''' </summary>
    Private Sub cmbFreqSelfFull_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFreqSelfFull.SelectedIndexChanged
        Dim dDocValue As Decimal

        ' An empty box silently becomes "0", so the subtotal is recomputed as zero and the
        ' combined and total labels are still flagged below.
        If txtSelfInFullValue.Text = "" Then
            txtSelfInFullValue.Text = "0"
        End If

        ' Even when the text is rejected, the combined label and annual total are reset, because
        ' the row no longer holds a usable number.
        If Not IsNumeric(txtSelfInFullValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInFullValue.Focus()
            lblCombinedFullTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        Try
        dDocValue = CDec(txtSelfInFullValue.Text)

        ' Example: 1000 with "Fortnightly" gives 1000 * Fortnightly, written through the same
        ' "#,###.00" pattern.
        If cmbFreqSelfFull.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblFulltimeSelfSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblFulltimeSelfSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblFulltimeSelfSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblFulltimeSelfSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblFulltimeSelfSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblFulltimeSelfSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If

        ' These two assignments sit inside the Try after the branch chain. They run only when the
        ' calculation finished without overflow, and they also run when no period matched and the
        ' subtotal was left unchanged.
        lblCombinedFullTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' On overflow, lblFulltimeSelfSub, lblCombinedFullTimeSub and lblAnnualIncomeTotal all
            ' keep their earlier text.
            txtSelfInFullValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Key-release handler for the full time value. Every exit path except overflow leaves
    ''' lblCombinedFullTimeSub reading "Recalculate" and lblAnnualIncomeTotal blank.
    ''' </summary>
    Private Sub txtSelfInFullValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfInFullValue.KeyUp
        Dim dDocValue As Decimal

        ' Unlike the custom rows, the empty case also resets the combined and total labels before
        ' it exits, because the row subtotal has just been forced to "0.00".
        If txtSelfInFullValue.Text = "" Then
            txtSelfInFullValue.Text = "0"
            MsgBox("Please supply a value for your full time income", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblFulltimeSelfSub.Text = "0.00"
            txtSelfInFullValue.Focus()
            txtSelfInFullValue.SelectAll()
            lblCombinedFullTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        ' Rejected text flags the combined and total labels but leaves lblFulltimeSelfSub showing
        ' its last good value.
        If Not IsNumeric(txtSelfInFullValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInFullValue.Focus()
            lblCombinedFullTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        Try
        ' Parsing and period selection match cmbFreqSelfFull_SelectedIndexChanged step for step,
        ' so a change to one should be mirrored in the other.
        dDocValue = CDec(txtSelfInFullValue.Text)

        If cmbFreqSelfFull.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblFulltimeSelfSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblFulltimeSelfSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblFulltimeSelfSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblFulltimeSelfSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblFulltimeSelfSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbFreqSelfFull.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblFulltimeSelfSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If

        ' Runs after a successful parse on every keystroke, so the annual total stays blank while
        ' the user is typing in this row.
        lblCombinedFullTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInFullValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Part time income period handler. Its flow matches the full time one, but it writes
    ''' lblParttimeSelfSub and flags lblCombinedPartTimeSub. It shares lblAnnualIncomeTotal with the
    ''' other income rows, so editing any of them blanks the same total.
    ''' </summary>
    Private Sub cmbFreqSelfPart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFreqSelfPart.SelectedIndexChanged
        Dim dDocValue As Decimal

        If txtSelfInParttimeValue.Text = "" Then
            txtSelfInParttimeValue.Text = "0"
        End If

        ' As in the full time row, a rejected value still marks the combined part time subtotal
        ' and the annual total as out of date.
        If Not IsNumeric(txtSelfInParttimeValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInParttimeValue.Focus()
            lblCombinedPartTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        Try
        dDocValue = CDec(txtSelfInParttimeValue.Text)

        If cmbFreqSelfPart.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblParttimeSelfSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblParttimeSelfSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblParttimeSelfSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblParttimeSelfSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblParttimeSelfSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblParttimeSelfSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If

        ' Reached only when no OverflowException was thrown above, whether or not a period string
        ' matched.
        lblCombinedPartTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInParttimeValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Key-release handler for the part time value, with the same three outcomes as the full time
    ''' one: empty reset, rejection, or recompute and flag.
    ''' </summary>
    Private Sub txtSelfInParttimeValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfInParttimeValue.KeyUp
        Dim dDocValue As Decimal

        ' The empty-box path writes "0.00" directly and flags both dependent labels, so the row
        ' never shows a stale part time subtotal after being cleared.
        If txtSelfInParttimeValue.Text = "" Then
            txtSelfInParttimeValue.Text = "0"
            MsgBox("Please supply a value for your parttime income", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblParttimeSelfSub.Text = "0.00"
            txtSelfInParttimeValue.Focus()
            txtSelfInParttimeValue.SelectAll()
            lblCombinedPartTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        If Not IsNumeric(txtSelfInParttimeValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInParttimeValue.Focus()
            lblCombinedPartTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        Try
        dDocValue = CDec(txtSelfInParttimeValue.Text)

        If cmbFreqSelfPart.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblParttimeSelfSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblParttimeSelfSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblParttimeSelfSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblParttimeSelfSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblParttimeSelfSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbFreqSelfPart.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblParttimeSelfSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If

        lblCombinedPartTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInParttimeValue.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Overtime income period handler. It follows the full and part time flow, using
    ''' txtSelfInOvertimeValue, lblOvertimeSelfSub and lblCombinedOverTimeSub.
    ''' </summary>
    Private Sub cmbFreqSelfOver_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFreqSelfOver.SelectedIndexChanged
        Dim dDocValue As Decimal

        ' An empty overtime box becomes "0" without a message, so choosing a period on an
        ' untouched row gives a zero subtotal.
        If txtSelfInOvertimeValue.Text = "" Then
            txtSelfInOvertimeValue.Text = "0"
        End If

        ' Non-numeric overtime text exits after flagging lblCombinedOverTimeSub and blanking the
        ' shared annual total.
        If Not IsNumeric(txtSelfInOvertimeValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInOvertimeValue.Focus()
            lblCombinedOverTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
        End If

        Try
        dDocValue = CDec(txtSelfInOvertimeValue.Text)

        If cmbFreqSelfOver.Text = "Weekly" Then
            Dim dDocWeek As Decimal
            dDocWeek = dDocValue * Weekly
            lblOvertimeSelfSub.Text = Format(dDocWeek, "#,###.00").ToString()
        ElseIf cmbFreqSelfOver.Text = "Fortnightly" Then
            Dim dDocFort As Decimal
            dDocFort = dDocValue * Fortnightly
            lblOvertimeSelfSub.Text = Format(dDocFort, "#,###.00").ToString()
        ElseIf cmbFreqSelfOver.Text = "Monthly" Then
            Dim dDocMonth As Decimal
            dDocMonth = dDocValue * Monthly
            lblOvertimeSelfSub.Text = Format(dDocMonth, "#,###.00").ToString()
        ElseIf cmbFreqSelfOver.Text = "Quarterly" Then
            Dim dDocQuart As Decimal
            dDocQuart = dDocValue * Quarterly
            lblOvertimeSelfSub.Text = Format(dDocQuart, "#,###.00").ToString()
        ElseIf cmbFreqSelfOver.Text = "6 Monthly" Then
            Dim dDoc6Month As Decimal
            dDoc6Month = dDocValue * SixMonthly
            lblOvertimeSelfSub.Text = Format(dDoc6Month, "#,###.00").ToString()
        ElseIf cmbFreqSelfOver.Text = "Annually" Then
            Dim dDocJeez As Decimal
            dDocJeez = dDocValue * Annually
            lblOvertimeSelfSub.Text = Format(dDocJeez, "#,###.00").ToString()
        End If

        ' The overtime combined label is flagged only after a successful calculation. A period
        ' text that matches no branch still reaches here.
        lblCombinedOverTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
        Catch ex As OverflowException
            ' An overflow here leaves all three overtime-related labels as they were before this
            ' selection change.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInOvertimeValue.Focus()
        End Try

    End Sub

#End Region

End Class
