Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Home Utilities "
    ' #############################################################################################
    Private Sub txtSewageValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSewageValue.KeyUp
        'Reset the field to zero
        If txtSewageValue.Text = "" Then
            ' This runs after every key release, so deleting the last digit lands here at once and
            ' "0" is written back into the box. Setting Text from code raises TextChanged, not
            ' KeyUp, so this assignment does not re-enter the handler.
            txtSewageValue.Text = "0"
            MsgBox("Please supply a value for sewage rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' The subtotal is written directly as "0.00", and Exit Sub below skips the calculation
            ' so this value stays.
            lblSewageSub.Text = "0.00"
            ' Focus goes back to the value box after the message closes so the user can type over
            ' the "0".
            txtSewageValue.Focus()
            txtSewageValue.SelectAll()
            Exit Sub
        End If

        ' check we have numbers only 
        If IsNumeric(txtSewageValue.Text) = False Then
            ' IsNumeric and CDec both follow the current culture, so entries such as -20 or 1,200
            ' pass and convert. A negative amount gives a negative subtotal.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            ' On this path the subtotal label keeps whatever it last showed, because Exit Sub
            ' comes before any label update.
            txtSewageValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtSewageValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbSewagePP.Text = "Weekly" Then
            ' 52 weekly payments make a year, so 30 a week gives 1,560.00. Decimal.Multiply throws
            ' OverflowException if the product passes Decimal.MaxValue, and the Catch below
            ' reports it.
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            ' Format "#,###.00" always shows two decimals and groups thousands, but # adds no
            ' leading zero, so 1234.5 shows as 1,234.50 and 0.5 shows as .50.
            lblSewageSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbSewagePP.Text = "Fortnightly" Then
            ' 26 fortnights make a year, so 45 a fortnight gives 1,170.00.
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblSewageSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbSewagePP.Text = "Monthly" Then
            ' 12 months make a year, so 80 a month gives 960.00.
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblSewageSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbSewagePP.Text = "Quarterly" Then
            ' 4 quarters make a year, so 250 a quarter gives 1,000.00.
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblSewageSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbSewagePP.Text = "6 Monthly" Then
            ' Two half-years make a year, so 300 each gives 600.00.
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblSewageSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbSewagePP.Text = "Annually" Then
            ' Multiplying by 1 keeps the annual case on the same calculation and formatting path
            ' as the other frequencies.
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblSewageSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSewageValue.Focus()
        End Try
        ' ##### End of Sewage event line item ####
    End Sub

    ''' <summary>
    ''' Recomputes the refuse subtotal when the frequency changes, so the yearly figure follows the
    ''' combo box without a key press in the value box. The multipliers must stay the same as in
    ''' txtRefuseValue_KeyUp, since both write lblRefuseSub.
    ''' </summary>
    Private Sub cmbRefusePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRefusePP.SelectedIndexChanged
        ' #### Refuse event line items ####
        'Reset the field to zero
        If txtRefuseValue.Text = "" Then
            ' An empty box is filled with "0" with no message, and the calculation continues. The
            ' subtotal therefore becomes 0 formatted as .00, not the "0.00" the KeyUp handler
            ' writes.
            txtRefuseValue.Text = "0"
        End If

        ' check we have numbers only 
        If IsNumeric(txtRefuseValue.Text) = False Then
            ' The non-numeric check runs after the empty check, so only text that was already
            ' present can reach this message.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRefuseValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtRefuseValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbRefusePP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblRefuseSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbRefusePP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblRefuseSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbRefusePP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblRefuseSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbRefusePP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblRefuseSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbRefusePP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblRefuseSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbRefusePP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblRefuseSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRefuseValue.Focus()
        End Try
        ' ### End of Refuse event line item ###
    End Sub

    ''' <summary>
    ''' Refuse counterpart of the sewage handler: the same checks, order and multipliers. On empty
    ''' input it resets both the box and lblRefuseSub before returning.
    ''' </summary>
    Private Sub txtRefuseValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefuseValue.KeyUp
        'Reset the fields to zero
        If txtRefuseValue.Text = "" Then
            txtRefuseValue.Text = "0"
            MsgBox("Please supply a value for refuse rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblRefuseSub.Text = "0.00"
            txtRefuseValue.Focus()
            txtRefuseValue.SelectAll()
            Exit Sub
        End If

        ' check we have numbers only 
        If IsNumeric(txtRefuseValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRefuseValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtRefuseValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbRefusePP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblRefuseSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbRefusePP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblRefuseSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbRefusePP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblRefuseSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbRefusePP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblRefuseSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbRefusePP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblRefuseSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbRefusePP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblRefuseSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtRefuseValue.Focus()
        End Try
        ' ### End of refuse line item ###
    End Sub

    ''' <summary>
    ''' Electricity frequency handler. An empty value is treated as 0 and calculated through; its
    ''' multipliers must match txtElectricityValue_KeyUp.
    ''' </summary>
    Private Sub cmbElectricityPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbElectricityPP.SelectedIndexChanged
        ' ##### Electricity event line item ####
        'Reset the field to zero
        If txtElectricityValue.Text = "" Then
            txtElectricityValue.Text = "0"
        End If

        ' check we have numbers only 
        If IsNumeric(txtElectricityValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtElectricityValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtElectricityValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbElectricityPP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblElectricitySub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbElectricityPP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblElectricitySub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbElectricityPP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblElectricitySub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbElectricityPP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblElectricitySub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbElectricityPP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblElectricitySub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbElectricityPP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblElectricitySub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtElectricityValue.Focus()
        End Try
        ' ### End of electricity line item ###
    End Sub

    ''' <summary>
    ''' Recomputes the electricity subtotal on every key release, so the label updates while the
    ''' amount is being typed.
    ''' </summary>
    Private Sub txtElectricityValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtElectricityValue.KeyUp
        'Reset the field to zero
        If txtElectricityValue.Text = "" Then
            txtElectricityValue.Text = "0"
            MsgBox("Please supply a value for electricity rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblElectricitySub.Text = "0.00"
            txtElectricityValue.Focus()
            txtElectricityValue.SelectAll()
            Exit Sub
        End If

        ' check we have numbers only 
        If IsNumeric(txtElectricityValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtElectricityValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtElectricityValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbElectricityPP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblElectricitySub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbElectricityPP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblElectricitySub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbElectricityPP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblElectricitySub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbElectricityPP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblElectricitySub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbElectricityPP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblElectricitySub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbElectricityPP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblElectricitySub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtElectricityValue.Focus()
        End Try
        ' ### End of electricity line item ###
    End Sub

    ''' <summary>
    ''' Gas frequency handler. An empty value is treated as 0 and calculated through; its
    ''' multipliers must match txtGasValue_KeyUp.
    ''' </summary>
    Private Sub cmbGasPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGasPP.SelectedIndexChanged
        'Reset the field to zero
        If txtGasValue.Text = "" Then
            txtGasValue.Text = "0"
        End If

        ' check we have numbers only 
        If IsNumeric(txtGasValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGasValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtGasValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbGasPP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblGasSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbGasPP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblGasSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbGasPP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblGasSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbGasPP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblGasSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbGasPP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblGasSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbGasPP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblGasSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGasValue.Focus()
        End Try
        ' ### End of gas line item ###
    End Sub

    ''' <summary>
    ''' Gas amount handler. On empty input the box and the subtotal are reset.
    ''' </summary>
    Private Sub txtGasValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGasValue.KeyUp
        'Reset the field to zero
        If txtGasValue.Text = "" Then
            txtGasValue.Text = "0"
            MsgBox("Please supply a value for gas rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblGasSub.Text = "0.00"
            txtGasValue.Focus()
            txtGasValue.SelectAll()
            Exit Sub
        End If

        ' check we have numbers only 
        If IsNumeric(txtGasValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGasValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtGasValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbGasPP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblGasSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbGasPP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblGasSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbGasPP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblGasSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbGasPP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblGasSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbGasPP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblGasSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbGasPP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblGasSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtGasValue.Focus()
        End Try
        ' ### End of gas line item ###
    End Sub

    ''' <summary>
    ''' Home phone frequency handler. An empty value is treated as 0 and calculated through; its
    ''' multipliers must match txtHomePhoneValue_KeyUp.
    ''' </summary>
    Private Sub cmbHomePhonePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHomePhonePP.SelectedIndexChanged
        ' ##### Home phone event line item ####
        'Reset the field to zero
        If txtHomePhoneValue.Text = "" Then
            txtHomePhoneValue.Text = "0"
        End If

        ' check we have numbers only 
        If IsNumeric(txtHomePhoneValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHomePhoneValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtHomePhoneValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbHomePhonePP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblHomePhoneSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbHomePhonePP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblHomePhoneSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbHomePhonePP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblHomePhoneSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbHomePhonePP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblHomePhoneSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbHomePhonePP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblHomePhoneSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbHomePhonePP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblHomePhoneSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHomePhoneValue.Focus()
        End Try
        ' ### End of home phone line item ###
    End Sub

    ''' <summary>
    ''' Home phone amount handler. It follows the gas pattern: the box and the subtotal are reset on
    ''' empty input.
    ''' </summary>
    Private Sub txtHomePhoneValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHomePhoneValue.KeyUp
        'Reset the field to zero
        If txtHomePhoneValue.Text = "" Then
            txtHomePhoneValue.Text = "0"
            MsgBox("Please supply a value for home phone rates", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblHomePhoneSub.Text = "0.00"
            txtHomePhoneValue.Focus()
            txtHomePhoneValue.SelectAll()
            Exit Sub
        End If

        ' check we have numbers only 
        If IsNumeric(txtHomePhoneValue.Text) = False Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHomePhoneValue.Focus()
            Exit Sub
        End If
        Try
        ' ### End of check for numbers ###
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtHomePhoneValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbHomePhonePP.Text = "Weekly" Then
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblHomePhoneSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbHomePhonePP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblHomePhoneSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbHomePhonePP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblHomePhoneSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbHomePhonePP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblHomePhoneSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbHomePhonePP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblHomePhoneSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbHomePhonePP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblHomePhoneSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtHomePhoneValue.Focus()
        End Try
        ' ### End of home phone line item ###
    End Sub

    ''' <summary>
    ''' Mobile phone frequency handler. An empty value becomes "0" silently, and the subtotal is
    ''' then computed from it.
    ''' </summary>
    Private Sub cmbMobilePhonePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMobilePhonePP.SelectedIndexChanged
        'Reset the field to zero
        If txtMobilePhoneValue.Text = "" Then
            ' Writing "0" here changes the box text, which raises TextChanged but not KeyUp.
            txtMobilePhoneValue.Text = "0"
        End If

        ' check we have numbers only 
        If IsNumeric(txtMobilePhoneValue.Text) = False Then
            ' The box keeps the rejected text; only focus moves, so the user can correct it in
            ' place.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtMobilePhoneValue.Focus()
            Exit Sub
        End If

        Try
        ' convert the string amount to numerals
        Dim dblDeduction As Decimal = CDec(txtMobilePhoneValue.Text)

        ' CALCULATIONS AND DISPLAY OF SUB TOTALS
        ' Calculate and display subtotal P/W
        If cmbMobilePhonePP.Text = "Weekly" Then
            ' The same 52, 26, 12, 4, 2 and 1 multipliers as every other line item, so yearly
            ' subtotals across utilities stay comparable.
            Dim decwSubtotal As Decimal = Decimal.Multiply(dblDeduction, Weekly)
            lblMobilePhoneSub.Text = Format(decwSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/F
        ElseIf cmbMobilePhonePP.Text = "Fortnightly" Then
            Dim decfSubtotal As Decimal = Decimal.Multiply(dblDeduction, Fortnightly)
            lblMobilePhoneSub.Text = Format(decfSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/M
        ElseIf cmbMobilePhonePP.Text = "Monthly" Then
            Dim decmSubtotal As Decimal = Decimal.Multiply(dblDeduction, Monthly)
            lblMobilePhoneSub.Text = Format(decmSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Q
        ElseIf cmbMobilePhonePP.Text = "Quarterly" Then
            Dim decqSubtotal As Decimal = Decimal.Multiply(dblDeduction, Quarterly)
            lblMobilePhoneSub.Text = Format(decqSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/6M
        ElseIf cmbMobilePhonePP.Text = "6 Monthly" Then
            Dim dec6MSubtotal As Decimal = Decimal.Multiply(dblDeduction, SixMonthly)
            lblMobilePhoneSub.Text = Format(dec6MSubtotal, "#,###.00").ToString
            ' Calculate and display subtotal P/Y
        ElseIf cmbMobilePhonePP.Text = "Annually" Then
            Dim decaSubtotal As Decimal = Decimal.Multiply(dblDeduction, Annually)
            lblMobilePhoneSub.Text = Format(decaSubtotal, "#,###.00").ToString
        End If
        Catch ex As OverflowException
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtMobilePhoneValue.Focus()
        End Try
        ' ### End of Mobile phone line item ###
    End Sub

#End Region

End Class
