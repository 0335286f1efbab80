' Keeps the subtotal labels of five miscellaneous expense rows (pet care, subscriptions, books,
' gifts and donations) in step with what the user enters. Each row has an amount text box, a
' period combo box and a subtotal label, and two handlers per row do the same calculation: one
' when the period selection changes and one on each key release in the amount box. Both check the
' amount, convert it to Decimal, multiply it by the factor matching the selected period (Weekly,
' Fortnightly, Monthly, Quarterly, SixMonthly or Annually) and write the product to the row's
' label. Each handler reads and writes only its own row's controls, plus those shared period
' factors.
Imports System
Imports System.Data.SqlClient
Imports System.Math
Imports Microsoft.visualbasic


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Data entry events "

#Region " Miscellaneous - Pet care section "

    ''' <summary>
    ''' Recomputes the pet care subtotal when a different payment period is picked. It reads the
    ''' current amount text, validates it, multiplies it by the factor for the chosen period and
    ''' shows the result in lblPetCareSub. It shares its validation and calculation steps with
    ''' txtPetCareValue_KeyUp, so the label ends up the same whichever control the user touched
    ''' last.
    ''' </summary>
    Private Sub cmbPetCarePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPetCarePP.SelectedIndexChanged
        'Calculate pet care cost
        If txtPetCareValue.Text = "" Then
            ' An empty amount quietly becomes "0" with no message, so changing the period before
            ' typing an amount gives a zero subtotal. Setting Text in code does not raise the
            ' KeyUp handler, so its "Please supply a value" warning is not shown here.
            txtPetCareValue.Text = "0"
        End If
        ' IsNumeric rejects text such as "abc" or "12x". The label keeps its previous subtotal,
        ' and focus goes back to the amount box so the user can correct it.
        If IsNumeric(txtPetCareValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPetCareValue.Focus()
        Else
            Dim MyPetCarePPValue As Decimal
            Try
            ' Text can pass IsNumeric and still be too large for Decimal, for example "1e30",
            ' which is above Decimal's maximum of about 7.9e28. CDec then throws
            ' OverflowException, and the Catch below handles it. Multiplying a very large amount
            ' by a period factor can overflow in the same way.
            MyPetCarePPValue = CDec(txtPetCareValue.Text)
            ' The period is matched against the combo box's exact display text. Text that matches
            ' none of the six strings runs no branch and leaves the label unchanged, so any new
            ' period item needs its own branch here and in the KeyUp handler, with the same
            ' wording.
            If cmbPetCarePP.Text = "Weekly" Then
                Dim MyPetCarePPCalc As Decimal
                MyPetCarePPCalc = MyPetCarePPValue * Weekly
                ' The format "#,###.00" groups thousands and always shows two decimals. For
                ' example, an amount of 100 multiplied by a factor of 12.345 gives 1234.5, which
                ' is shown as "1,234.50".
                lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
            ElseIf cmbPetCarePP.Text = "Fortnightly" Then
                Dim MyPetCarePPCalc As Decimal
                MyPetCarePPCalc = MyPetCarePPValue * Fortnightly
                lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
            ElseIf cmbPetCarePP.Text = "Monthly" Then
                Dim MyPetCarePPCalc As Decimal
                MyPetCarePPCalc = MyPetCarePPValue * Monthly
                lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
            ElseIf cmbPetCarePP.Text = "Quarterly" Then
                Dim MyPetCarePPCalc As Decimal
                MyPetCarePPCalc = MyPetCarePPValue * Quarterly
                lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
            ElseIf cmbPetCarePP.Text = "6 Monthly" Then
                Dim MyPetCarePPCalc As Decimal
                MyPetCarePPCalc = MyPetCarePPValue * SixMonthly
                lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
            ElseIf cmbPetCarePP.Text = "Annually" Then
                Dim MyPetCarePPCalc As Decimal
                MyPetCarePPCalc = MyPetCarePPValue * Annually
                lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                ' Only overflow is caught. The label keeps its earlier value, and focus returns to
                ' the amount box so the user can enter a smaller number.
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPetCareValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs after every key release in the pet care amount box, so the subtotal updates while the
    ''' user types. The same applies to navigation keys that don't change the text. Unlike the combo
    ''' handler, it treats an empty box as an error to report and not as an implicit zero.
    ''' </summary>
    Private Sub txtPetCareValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPetCareValue.KeyUp
        'Calculate Pet Care cost
        If txtPetCareValue.Text = "" Then
            ' Deleting the last character restores "0", warns the user and sets the label straight
            ' to "0.00". It then selects the whole text, so the user's next keystroke replaces the
            ' 0 and does not get appended to it.
            txtPetCareValue.Text = "0"
            MsgBox("Please supply a value for the pet care section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblPetCareSub.Text = "0.00"
            txtPetCareValue.Focus()
            txtPetCareValue.SelectAll()
        Else
            ' Text that is not a number only produces a message. The label keeps the subtotal from
            ' the last valid entry.
            If IsNumeric(txtPetCareValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtPetCareValue.Focus()
            Else
                Dim MyPetCarePPValue As Decimal
                Try
                ' From here on the logic matches cmbPetCarePP_SelectedIndexChanged step for step.
                ' Any change to the period branches or the format string has to be made in both
                ' handlers.
                MyPetCarePPValue = CDec(txtPetCareValue.Text)
                If cmbPetCarePP.Text = "Weekly" Then
                    Dim MyPetCarePPCalc As Decimal
                    MyPetCarePPCalc = MyPetCarePPValue * Weekly
                    lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
                ElseIf cmbPetCarePP.Text = "Fortnightly" Then
                    Dim MyPetCarePPCalc As Decimal
                    MyPetCarePPCalc = MyPetCarePPValue * Fortnightly
                    lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
                ElseIf cmbPetCarePP.Text = "Monthly" Then
                    Dim MyPetCarePPCalc As Decimal
                    MyPetCarePPCalc = MyPetCarePPValue * Monthly
                    lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
                ElseIf cmbPetCarePP.Text = "Quarterly" Then
                    Dim MyPetCarePPCalc As Decimal
                    MyPetCarePPCalc = MyPetCarePPValue * Quarterly
                    lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
                ElseIf cmbPetCarePP.Text = "6 Monthly" Then
                    Dim MyPetCarePPCalc As Decimal
                    MyPetCarePPCalc = MyPetCarePPValue * SixMonthly
                    lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
                ElseIf cmbPetCarePP.Text = "Annually" Then
                    Dim MyPetCarePPCalc As Decimal
                    MyPetCarePPCalc = MyPetCarePPValue * Annually
                    lblPetCareSub.Text = Format(MyPetCarePPCalc, "#,###.00").ToString
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtPetCareValue.Focus()
                End Try
            End If
        End If
    End Sub

#End Region ' Miscellaneous - Pet care section

#Region " Miscellaneous - Subscriptions section "

    ''' <summary>
    ''' Subscriptions version of the period-change recalculation. It reads txtSubscriptionsValue and
    ''' cmbSubscriptionsPP and writes only lblSubscriptionsSub.
    ''' </summary>
    Private Sub cmbSubscriptionsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSubscriptionsPP.SelectedIndexChanged
        'Calculate subscriptions cost
        If txtSubscriptionsValue.Text = "" Then
            ' As in the other rows, an empty amount is treated as zero here without any warning,
            ' so picking a period first shows a zero subtotal.
            txtSubscriptionsValue.Text = "0"
        End If
        If IsNumeric(txtSubscriptionsValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSubscriptionsValue.Focus()
        Else
            Dim MySubscriptionsPPValue As Decimal
            Try
            ' Overflow, whether from the conversion or from the multiplication below, jumps to the
            ' Catch. No subtotal is written in that case.
            MySubscriptionsPPValue = CDec(txtSubscriptionsValue.Text)
            ' Each branch differs only in the period factor it multiplies by. If the combo text
            ' matches none of the six strings, lblSubscriptionsSub is left as it was.
            If cmbSubscriptionsPP.Text = "Weekly" Then
                Dim MySubscriptionsPPCalc As Decimal
                MySubscriptionsPPCalc = MySubscriptionsPPValue * Weekly
                lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
            ElseIf cmbSubscriptionsPP.Text = "Fortnightly" Then
                Dim MySubscriptionsPPCalc As Decimal
                MySubscriptionsPPCalc = MySubscriptionsPPValue * Fortnightly
                lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
            ElseIf cmbSubscriptionsPP.Text = "Monthly" Then
                Dim MySubscriptionsPPCalc As Decimal
                MySubscriptionsPPCalc = MySubscriptionsPPValue * Monthly
                lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
            ElseIf cmbSubscriptionsPP.Text = "Quarterly" Then
                Dim MySubscriptionsPPCalc As Decimal
                MySubscriptionsPPCalc = MySubscriptionsPPValue * Quarterly
                lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
            ElseIf cmbSubscriptionsPP.Text = "6 Monthly" Then
                Dim MySubscriptionsPPCalc As Decimal
                MySubscriptionsPPCalc = MySubscriptionsPPValue * SixMonthly
                lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
            ElseIf cmbSubscriptionsPP.Text = "Annually" Then
                Dim MySubscriptionsPPCalc As Decimal
                MySubscriptionsPPCalc = MySubscriptionsPPValue * Annually
                lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSubscriptionsValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keystroke-driven recalculation for subscriptions, so the subtotal follows each edit to the
    ''' amount.
    ''' </summary>
    Private Sub txtSubscriptionsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubscriptionsValue.KeyUp
        'Calculate Subscriptions cost
        If txtSubscriptionsValue.Text = "" Then
            txtSubscriptionsValue.Text = "0"
            MsgBox("Please supply a value for the subscriptions section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblSubscriptionsSub.Text = "0.00"
            txtSubscriptionsValue.Focus()
            ' SelectAll after restoring "0" means the next digit typed overwrites the zero;
            ' without it, typing 5 would give "05".
            txtSubscriptionsValue.SelectAll()
        Else
            If IsNumeric(txtSubscriptionsValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtSubscriptionsValue.Focus()
            Else
                Dim MySubscriptionsPPValue As Decimal
                Try
                ' The same conversion and overflow handling as the period-change handler, so both
                ' paths yield the same label text for the same inputs.
                MySubscriptionsPPValue = CDec(txtSubscriptionsValue.Text)
                If cmbSubscriptionsPP.Text = "Weekly" Then
                    Dim MySubscriptionsPPCalc As Decimal
                    MySubscriptionsPPCalc = MySubscriptionsPPValue * Weekly
                    lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
                ElseIf cmbSubscriptionsPP.Text = "Fortnightly" Then
                    Dim MySubscriptionsPPCalc As Decimal
                    MySubscriptionsPPCalc = MySubscriptionsPPValue * Fortnightly
                    lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
                ElseIf cmbSubscriptionsPP.Text = "Monthly" Then
                    Dim MySubscriptionsPPCalc As Decimal
                    MySubscriptionsPPCalc = MySubscriptionsPPValue * Monthly
                    lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
                ElseIf cmbSubscriptionsPP.Text = "Quarterly" Then
                    Dim MySubscriptionsPPCalc As Decimal
                    MySubscriptionsPPCalc = MySubscriptionsPPValue * Quarterly
                    lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
                ElseIf cmbSubscriptionsPP.Text = "6 Monthly" Then
                    Dim MySubscriptionsPPCalc As Decimal
                    MySubscriptionsPPCalc = MySubscriptionsPPValue * SixMonthly
                    lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
                ElseIf cmbSubscriptionsPP.Text = "Annually" Then
                    Dim MySubscriptionsPPCalc As Decimal
                    MySubscriptionsPPCalc = MySubscriptionsPPValue * Annually
                    lblSubscriptionsSub.Text = Format(MySubscriptionsPPCalc, "#,###.00").ToString
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtSubscriptionsValue.Focus()
                End Try
            End If
        End If
    End Sub

#End Region ' Miscellaneous - Subscriptions section

#Region " Miscellaneous - Books section "

    ''' <summary>
    ''' Books version of the period-change recalculation. It reads txtBooksValue and cmbBooksPP and
    ''' updates lblBooksSub.
    ''' </summary>
    Private Sub cmbBooksPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBooksPP.SelectedIndexChanged
        'Calculate books cost
        If txtBooksValue.Text = "" Then
            txtBooksValue.Text = "0"
        End If
        ' A rejected entry leaves lblBooksSub unchanged. It is only overwritten once a valid
        ' amount and a recognised period are both present.
        If IsNumeric(txtBooksValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtBooksValue.Focus()
        Else
            Dim MyBooksPPValue As Decimal
            Try
            ' CDec converts the text to Decimal, so the multiplication below uses Decimal
            ' arithmetic. An amount that is too large ends in the OverflowException handler.
            MyBooksPPValue = CDec(txtBooksValue.Text)
            If cmbBooksPP.Text = "Weekly" Then
                Dim MyBooksPPCalc As Decimal
                MyBooksPPCalc = MyBooksPPValue * Weekly
                lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
            ElseIf cmbBooksPP.Text = "Fortnightly" Then
                Dim MyBooksPPCalc As Decimal
                MyBooksPPCalc = MyBooksPPValue * Fortnightly
                lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
            ElseIf cmbBooksPP.Text = "Monthly" Then
                Dim MyBooksPPCalc As Decimal
                MyBooksPPCalc = MyBooksPPValue * Monthly
                lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
            ElseIf cmbBooksPP.Text = "Quarterly" Then
                Dim MyBooksPPCalc As Decimal
                MyBooksPPCalc = MyBooksPPValue * Quarterly
                lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
            ElseIf cmbBooksPP.Text = "6 Monthly" Then
                Dim MyBooksPPCalc As Decimal
                MyBooksPPCalc = MyBooksPPValue * SixMonthly
                lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
            ElseIf cmbBooksPP.Text = "Annually" Then
                Dim MyBooksPPCalc As Decimal
                MyBooksPPCalc = MyBooksPPValue * Annually
                lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtBooksValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the books subtotal on each key release in the amount box. An empty box is
    ''' reported, not silently treated as zero.
    ''' </summary>
    Private Sub txtBooksValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBooksValue.KeyUp
        'Calculate Books cost
        If txtBooksValue.Text = "" Then
            txtBooksValue.Text = "0"
            MsgBox("Please supply a value for the books section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The label is reset directly and not through the calculation, so the period combo box
            ' does not need a valid selection for the reset to happen.
            lblBooksSub.Text = "0.00"
            txtBooksValue.Focus()
            txtBooksValue.SelectAll()
        Else
            If IsNumeric(txtBooksValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtBooksValue.Focus()
            Else
                Dim MyBooksPPValue As Decimal
                Try
                ' Mirrors the combo handler's calculation, including the exact period strings, so
                ' the two stay consistent.
                MyBooksPPValue = CDec(txtBooksValue.Text)
                If cmbBooksPP.Text = "Weekly" Then
                    Dim MyBooksPPCalc As Decimal
                    MyBooksPPCalc = MyBooksPPValue * Weekly
                    lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
                ElseIf cmbBooksPP.Text = "Fortnightly" Then
                    Dim MyBooksPPCalc As Decimal
                    MyBooksPPCalc = MyBooksPPValue * Fortnightly
                    lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
                ElseIf cmbBooksPP.Text = "Monthly" Then
                    Dim MyBooksPPCalc As Decimal
                    MyBooksPPCalc = MyBooksPPValue * Monthly
                    lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
                ElseIf cmbBooksPP.Text = "Quarterly" Then
                    Dim MyBooksPPCalc As Decimal
                    MyBooksPPCalc = MyBooksPPValue * Quarterly
                    lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
                ElseIf cmbBooksPP.Text = "6 Monthly" Then
                    Dim MyBooksPPCalc As Decimal
                    MyBooksPPCalc = MyBooksPPValue * SixMonthly
                    lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
                ElseIf cmbBooksPP.Text = "Annually" Then
                    Dim MyBooksPPCalc As Decimal
                    MyBooksPPCalc = MyBooksPPValue * Annually
                    lblBooksSub.Text = Format(MyBooksPPCalc, "#,###.00").ToString
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtBooksValue.Focus()
                End Try
            End If
        End If
    End Sub

#End Region ' Miscellaneous - Books section

#Region " Miscellaneous - Gifts section "

    ''' <summary>
    ''' Gifts version of the period-change recalculation. It uses txtGiftsValue, cmbGiftsPP and
    ''' lblGiftsSub, in the same order of steps as the other rows: default empty to zero, validate,
    ''' convert, multiply, format.
    ''' </summary>
    Private Sub cmbGiftsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGiftsPP.SelectedIndexChanged
        'Calculate gifts cost
        If txtGiftsValue.Text = "" Then
            txtGiftsValue.Text = "0"
        End If
        ' Runs after the empty-to-zero substitution, so this check only sees non-empty text.
        If IsNumeric(txtGiftsValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGiftsValue.Focus()
        Else
            Dim MyGiftsPPValue As Decimal
            Try
            ' If conversion or multiplication overflows, the branches below are skipped and the
            ' earlier gifts subtotal stays on screen.
            MyGiftsPPValue = CDec(txtGiftsValue.Text)
            If cmbGiftsPP.Text = "Weekly" Then
                Dim MyGiftsPPCalc As Decimal
                MyGiftsPPCalc = MyGiftsPPValue * Weekly
                lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
            ElseIf cmbGiftsPP.Text = "Fortnightly" Then
                Dim MyGiftsPPCalc As Decimal
                MyGiftsPPCalc = MyGiftsPPValue * Fortnightly
                lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
            ElseIf cmbGiftsPP.Text = "Monthly" Then
                Dim MyGiftsPPCalc As Decimal
                MyGiftsPPCalc = MyGiftsPPValue * Monthly
                lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
            ElseIf cmbGiftsPP.Text = "Quarterly" Then
                Dim MyGiftsPPCalc As Decimal
                MyGiftsPPCalc = MyGiftsPPValue * Quarterly
                lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
            ElseIf cmbGiftsPP.Text = "6 Monthly" Then
                Dim MyGiftsPPCalc As Decimal
                MyGiftsPPCalc = MyGiftsPPValue * SixMonthly
                lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
            ElseIf cmbGiftsPP.Text = "Annually" Then
                Dim MyGiftsPPCalc As Decimal
                MyGiftsPPCalc = MyGiftsPPValue * Annually
                lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtGiftsValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keystroke-driven recalculation for gifts. Every key release re-runs validation, so a message
    ''' box can appear while the user is still typing an invalid value.
    ''' </summary>
    Private Sub txtGiftsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGiftsValue.KeyUp
        'Calculate Gifts cost
        If txtGiftsValue.Text = "" Then
            txtGiftsValue.Text = "0"
            ' The warning appears after the text has already been reset to "0", so closing the
            ' dialog leaves a valid zero amount in the box.
            MsgBox("Please supply a value for the gifts section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblGiftsSub.Text = "0.00"
            txtGiftsValue.Focus()
            txtGiftsValue.SelectAll()
        Else
            If IsNumeric(txtGiftsValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtGiftsValue.Focus()
            Else
                Dim MyGiftsPPValue As Decimal
                Try
                ' Same conversion and period matching as cmbGiftsPP_SelectedIndexChanged. Both
                ' must change together.
                MyGiftsPPValue = CDec(txtGiftsValue.Text)
                If cmbGiftsPP.Text = "Weekly" Then
                    Dim MyGiftsPPCalc As Decimal
                    MyGiftsPPCalc = MyGiftsPPValue * Weekly
                    lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
                ElseIf cmbGiftsPP.Text = "Fortnightly" Then
                    Dim MyGiftsPPCalc As Decimal
                    MyGiftsPPCalc = MyGiftsPPValue * Fortnightly
                    lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
                ElseIf cmbGiftsPP.Text = "Monthly" Then
                    Dim MyGiftsPPCalc As Decimal
                    MyGiftsPPCalc = MyGiftsPPValue * Monthly
                    lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
                ElseIf cmbGiftsPP.Text = "Quarterly" Then
                    Dim MyGiftsPPCalc As Decimal
                    MyGiftsPPCalc = MyGiftsPPValue * Quarterly
                    lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
                ElseIf cmbGiftsPP.Text = "6 Monthly" Then
                    Dim MyGiftsPPCalc As Decimal
                    MyGiftsPPCalc = MyGiftsPPValue * SixMonthly
                    lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
                ElseIf cmbGiftsPP.Text = "Annually" Then
                    Dim MyGiftsPPCalc As Decimal
                    MyGiftsPPCalc = MyGiftsPPValue * Annually
                    lblGiftsSub.Text = Format(MyGiftsPPCalc, "#,###.00").ToString
                End If
                Catch ex As OverflowException
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtGiftsValue.Focus()
                End Try
            End If
        End If
    End Sub

#End Region ' Miscellaneous - Gifts section

#Region " Miscellaneous - Donations section "

    ''' <summary>
    ''' Donations version of the period-change recalculation. It reads txtDonationsValue and
    ''' cmbDonationsPP and writes only lblDonationsSub.
    ''' </summary>
    Private Sub cmbDonationsPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDonationsPP.SelectedIndexChanged
        'Calculate donations cost
        If txtDonationsValue.Text = "" Then
            txtDonationsValue.Text = "0"
        End If
        If IsNumeric(txtDonationsValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDonationsValue.Focus()
        Else
            Dim MyDonationsPPValue As Decimal
            Try
            ' A value too large for Decimal goes straight to the overflow Catch, and no branch
            ' assigns the label.
            MyDonationsPPValue = CDec(txtDonationsValue.Text)
            If cmbDonationsPP.Text = "Weekly" Then
                Dim MyDonationsPPCalc As Decimal
                MyDonationsPPCalc = MyDonationsPPValue * Weekly
                lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
            ElseIf cmbDonationsPP.Text = "Fortnightly" Then
                Dim MyDonationsPPCalc As Decimal
                MyDonationsPPCalc = MyDonationsPPValue * Fortnightly
                lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
            ElseIf cmbDonationsPP.Text = "Monthly" Then
                Dim MyDonationsPPCalc As Decimal
                MyDonationsPPCalc = MyDonationsPPValue * Monthly
                lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
            ElseIf cmbDonationsPP.Text = "Quarterly" Then
                Dim MyDonationsPPCalc As Decimal
                MyDonationsPPCalc = MyDonationsPPValue * Quarterly
                lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
            ElseIf cmbDonationsPP.Text = "6 Monthly" Then
                Dim MyDonationsPPCalc As Decimal
                MyDonationsPPCalc = MyDonationsPPValue * SixMonthly
                lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
            ElseIf cmbDonationsPP.Text = "Annually" Then
                ' The "Annually" string has to match the combo item text exactly. A differently
                ' worded item would fall through every branch and leave the label stale.
                Dim MyDonationsPPCalc As Decimal
                MyDonationsPPCalc = MyDonationsPPValue * Annually
                lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
            End If
            Catch ex As OverflowException
                MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtDonationsValue.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the donations subtotal after each key release, with the same empty, non-numeric
    ''' and overflow handling as the other rows' KeyUp handlers.
    ''' </summary>
    Private Sub txtDonationsValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDonationsValue.KeyUp
        'Calculate Donations cost
        If txtDonationsValue.Text = "" Then
            txtDonationsValue.Text = "0"
            MsgBox("Please supply a value for the donations section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblDonationsSub.Text = "0.00"
            txtDonationsValue.Focus()
            txtDonationsValue.SelectAll()
        Else
            ' Only reached when the text is non-empty. Non-numeric text keeps the previous
            ' subtotal and returns focus to the box.
            If IsNumeric(txtDonationsValue.Text) = False Then
                MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
                txtDonationsValue.Focus()
            Else
                Dim MyDonationsPPValue As Decimal
                Try
                MyDonationsPPValue = CDec(txtDonationsValue.Text)
                If cmbDonationsPP.Text = "Weekly" Then
                    Dim MyDonationsPPCalc As Decimal
                    MyDonationsPPCalc = MyDonationsPPValue * Weekly
                    lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
                ElseIf cmbDonationsPP.Text = "Fortnightly" Then
                    Dim MyDonationsPPCalc As Decimal
                    MyDonationsPPCalc = MyDonationsPPValue * Fortnightly
                    lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
                ElseIf cmbDonationsPP.Text = "Monthly" Then
                    Dim MyDonationsPPCalc As Decimal
                    MyDonationsPPCalc = MyDonationsPPValue * Monthly
                    lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
                ElseIf cmbDonationsPP.Text = "Quarterly" Then
                    Dim MyDonationsPPCalc As Decimal
                    MyDonationsPPCalc = MyDonationsPPValue * Quarterly
                    lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
                ElseIf cmbDonationsPP.Text = "6 Monthly" Then
                    Dim MyDonationsPPCalc As Decimal
                    MyDonationsPPCalc = MyDonationsPPValue * SixMonthly
                    lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
                ElseIf cmbDonationsPP.Text = "Annually" Then
                    Dim MyDonationsPPCalc As Decimal
                    MyDonationsPPCalc = MyDonationsPPValue * Annually
                    lblDonationsSub.Text = Format(MyDonationsPPCalc, "#,###.00").ToString
                End If
                Catch ex As OverflowException
                    ' Overflow keeps the last good subtotal on screen and returns focus to the
                    ' donations amount box so the user can enter a smaller value.
                    MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
                    txtDonationsValue.Focus()
                End Try
            End If
        End If
    End Sub

#End Region ' Miscellaneous - Donations section

#End Region ' Data entry events

End Class
