' Option Strict Off lets the Text-to-Decimal assignments below compile as implicit conversions.
' This code recomputes per-income subtotals as the user edits amounts or changes frequencies for
' the user's own overtime and the partner's full-time, part-time and overtime income, then saves
' the whole income tab. Each amount box has a KeyUp handler and each frequency combo a
' SelectedIndexChanged handler, and both follow the same steps: default or reject the text,
' convert it to Decimal, multiply by the chosen frequency's multiplier and write the formatted
' result to that income's subtotal label. Each successful recalculation stamps the matching
' combined label with "Recalculate" and blanks the annual total. That stamp blocks saving until
' the combined figures are calculated again. The save handler reads every box, combo and label,
' refuses to save while any combined label says "Recalculate", and passes twenty-two values to the
' data access layer.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Recalculates the user's own overtime subtotal after each key release. By the time KeyUp
	''' runs, the typed or deleted character is already in the box, so the checks below see its
	''' current contents.
	''' </summary>
	Private Sub txtSelfInOvertimeValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelfInOvertimeValue.KeyUp
    
        ' An emptied box is reset to "0" and its subtotal to "0.00" rather than left blank, so the
        ' save handler later finds a convertible value. SelectAll lets the next key press
        ' overwrite the inserted zero.
        If txtSelfInOvertimeValue.Text = "" Then
            txtSelfInOvertimeValue.Text = "0"
            MsgBox("Please supply a value for your overtime income", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblOvertimeSelfSub.Text = "0.00"
            txtSelfInOvertimeValue.Focus()
            txtSelfInOvertimeValue.SelectAll()
            
            ' Self and partner overtime share lblCombinedOverTimeSub, so a change to either one
            ' invalidates the combined figure. The "Recalculate" stamp makes the save handler stop
            ' until the figures are calculated again.
            lblCombinedOverTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
        '--test for numeric input
        If Not IsNumeric(txtSelfInOvertimeValue.Text) Then
            
            ' Non-numeric text leaves the subtotal label at its previous value. The combined label
            ' is still flagged, so that old subtotal cannot be saved as if it were current.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtSelfInOvertimeValue.Focus()
            
            lblCombinedOverTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
	' Passing IsNumeric does not mean the value fits a Decimal, so the conversion and the
	' multiplication sit inside a Try that catches OverflowException.
	Dim latestSelfInOverTimeInvest As Decimal
	    Try
	    ' Implicit String-to-Decimal conversion, allowed by Option Strict Off. A very long digit
	    ' string overflows here.
	    latestSelfInOverTimeInvest = txtSelfInOvertimeValue.Text
        
        
        ' The frequency text picks which multiplier scales the single amount. Matching is by exact
        ' string equality, so these six strings must stay identical to the combo items. Any other
        ' text leaves the subtotal label unchanged, but the combined label is still flagged below.
        If cmbFreqSelfOver.Text = "Weekly" Then
            
			Dim tmpValueSelfInOver As Decimal
			tmpValueSelfInOver = latestSelfInOverTimeInvest * Weekly
            
            ' The "#,###.00" pattern groups thousands and forces two decimals, so 1234.5 becomes
            ' "1,234.50". A result below 1 gets no leading zero, so 0.5 becomes ".50" and 0
            ' becomes ".00".
            lblOvertimeSelfSub.Text = Format(tmpValueSelfInOver, "#,###.00").ToString()
            
        ElseIf cmbFreqSelfOver.Text = "Fortnightly" Then
            
			Dim tmpValueSelfInOver As Decimal
			tmpValueSelfInOver = latestSelfInOverTimeInvest * Fortnightly
            
            lblOvertimeSelfSub.Text = Format(tmpValueSelfInOver, "#,###.00").ToString()
            
        ElseIf cmbFreqSelfOver.Text = "Monthly" Then
            
			Dim tmpValueSelfInOver As Decimal
			tmpValueSelfInOver = latestSelfInOverTimeInvest * Monthly
            
            lblOvertimeSelfSub.Text = Format(tmpValueSelfInOver, "#,###.00").ToString()
            
        ElseIf cmbFreqSelfOver.Text = "Quarterly" Then
            
			Dim tmpValueSelfInOver As Decimal
			tmpValueSelfInOver = latestSelfInOverTimeInvest * Quarterly
            
            lblOvertimeSelfSub.Text = Format(tmpValueSelfInOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqSelfOver.Text = "6 Monthly" Then
            
			Dim tmpValueSelfInOver As Decimal
			tmpValueSelfInOver = latestSelfInOverTimeInvest * SixMonthly
            
            lblOvertimeSelfSub.Text = Format(tmpValueSelfInOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqSelfOver.Text = "Annually" Then
            
			Dim tmpValueSelfInOver As Decimal
			tmpValueSelfInOver = latestSelfInOverTimeInvest * Annually
            
            lblOvertimeSelfSub.Text = Format(tmpValueSelfInOver, "#,###.00").ToString()
            
        End If
        
        
        ' Reached only after a successful conversion, so each path that writes the subtotal also
        ' marks the combined figure as stale.
        lblCombinedOverTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        ' On overflow the subtotal, combined and annual labels keep whatever they held before
	        ' this key press.
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtSelfInOvertimeValue.Focus()
	    End Try
        
        
        
    End Sub
	
	
	''' <summary>
	''' Re-runs the partner full-time subtotal when the frequency changes, so the subtotal follows
	''' the new choice without another key press in the amount box.
	''' </summary>
	Private Sub cmbFreqPartFull_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFreqPartFull.SelectedIndexChanged
        
        ' Unlike the KeyUp handler, an empty box is silently set to "0" and processing continues,
        ' giving a zero subtotal and no message.
        If txtPartInFullValue.Text = "" Then
            txtPartInFullValue.Text = "0"
        End If
        
        
        
        '--test for numeric input
        If Not IsNumeric(txtPartInFullValue.Text) Then
            
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartInFullValue.Focus()
            
            ' Partner full time flags lblCombinedFullTimeSub, the first combined label the save
            ' handler checks.
            lblCombinedFullTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
	Dim latestPartnerFullTimeInvest As Decimal
	    Try
	    ' The same implicit conversion as the overtime handler, with the same overflow handling
	    ' below.
	    latestPartnerFullTimeInvest = txtPartInFullValue.Text
        
        
        
        ' The branch structure matches the KeyUp handler for this box; both must be kept in step
        ' when a frequency is added or renamed.
        If cmbFreqPartFull.Text = "Weekly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Weekly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Fortnightly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Fortnightly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Monthly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Monthly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Quarterly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Quarterly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "6 Monthly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * SixMonthly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Annually" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Annually
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        End If
        
        
        ' The subtotal has been written, so the combined full-time figure and the annual total are
        ' now stale.
        lblCombinedFullTimeSub.Text = "Recalculate"
        
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        ' Overflow leaves lblFulltimePartSub and the combined label untouched.
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtPartInFullValue.Focus()
	    End Try
        
        
        
    End Sub
	
	''' <summary>
	''' Same steps as the overtime KeyUp handler, applied to the partner's full-time amount. It
	''' writes lblFulltimePartSub and flags lblCombinedFullTimeSub.
	''' </summary>
	Private Sub txtPartInFullValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartInFullValue.KeyUp
        
        If txtPartInFullValue.Text = "" Then
            txtPartInFullValue.Text = "0"
            ' Only the KeyUp path warns about an empty box; the frequency handler above fills in
            ' "0" silently.
            MsgBox("Please supply a value for your partner's full time income", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblFulltimePartSub.Text = "0.00"
            txtPartInFullValue.Focus()
            txtPartInFullValue.SelectAll()
            
            ' Flagging here blocks a save that would otherwise store the zeroed subtotal against
            ' an old combined figure.
            lblCombinedFullTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
        '--test for numeric input
        If Not IsNumeric(txtPartInFullValue.Text) Then
            
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartInFullValue.Focus()
            
            lblCombinedFullTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
	Dim latestPartnerFullTimeInvest As Decimal
	    Try
	    ' Uses the frequency currently shown in cmbFreqPartFull, so a combo with no selection
	    ' yields no match below.
	    latestPartnerFullTimeInvest = txtPartInFullValue.Text
        
        
        
        If cmbFreqPartFull.Text = "Weekly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Weekly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Fortnightly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Fortnightly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Monthly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Monthly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Quarterly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Quarterly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "6 Monthly" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * SixMonthly
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartFull.Text = "Annually" Then
            
			Dim tmpValuePartnerFullTime As Decimal
			tmpValuePartnerFullTime = latestPartnerFullTimeInvest * Annually
            
            lblFulltimePartSub.Text = Format(tmpValuePartnerFullTime, "#,###.00").ToString()
            
        End If
        
        
        ' Marks the combined full-time figure stale after the new subtotal is written.
        lblCombinedFullTimeSub.Text = "Recalculate"
        
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtPartInFullValue.Focus()
	    End Try
        
        
        
    End Sub
	
	''' <summary>
	''' Partner part-time frequency handler, with the same silent "0" default, conversion and
	''' scaling. It writes lblParttimePartSub and flags lblCombinedPartTimeSub.
	''' </summary>
	Private Sub cmbFreqPartPart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFreqPartPart.SelectedIndexChanged
        
        If txtPartInParttimeValue.Text = "" Then
            txtPartInParttimeValue.Text = "0"
        End If
        
        
        '--test for numeric input
        If Not IsNumeric(txtPartInParttimeValue.Text) Then
            
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartInParttimeValue.Focus()
            
            ' lblCombinedPartTimeSub is the second label the save handler checks before
            ' converting.
            lblCombinedPartTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
	Dim latestPartnerPartTimeInvest As Decimal
	    Try
	    ' Overflow from this conversion or the multiplication below lands in the Catch at the end.
	    latestPartnerPartTimeInvest = txtPartInParttimeValue.Text
        
        
        If cmbFreqPartPart.Text = "Weekly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Weekly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartPart.Text = "Fortnightly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Fortnightly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartPart.Text = "Monthly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Monthly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartPart.Text = "Quarterly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Quarterly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartPart.Text = "6 Monthly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * SixMonthly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartPart.Text = "Annually" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Annually
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        End If
        
        
        ' Any completed pass marks the combined part-time figure stale.
        lblCombinedPartTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtPartInParttimeValue.Focus()
	    End Try
        
        
    End Sub
	
	''' <summary>
	''' Partner part-time KeyUp handler. Both the empty branch and the non-numeric branch flag
	''' lblCombinedPartTimeSub, so the save handler's second check stops a save.
	''' </summary>
	Private Sub txtPartInParttimeValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartInParttimeValue.KeyUp
        
        
        ' The empty box becomes "0" and the subtotal "0.00", giving save a value it can convert.
        If txtPartInParttimeValue.Text = "" Then
            txtPartInParttimeValue.Text = "0"
            MsgBox("Please supply a value for your partner's parttime income", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblParttimePartSub.Text = "0.00"
            txtPartInParttimeValue.Focus()
            txtPartInParttimeValue.SelectAll()
            
            lblCombinedPartTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
        '--test for numeric input
        If Not IsNumeric(txtPartInParttimeValue.Text) Then
            
            ' The bad text stays in the box; if a save is attempted, its conversion raises
            ' InvalidCastException.
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartInParttimeValue.Focus()
            
            lblCombinedPartTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
	Dim latestPartnerPartTimeInvest As Decimal
	    Try
	    latestPartnerPartTimeInvest = txtPartInParttimeValue.Text
        
        
        ' Uses the six frequency strings shared by every handler in this file.
        If cmbFreqPartPart.Text = "Weekly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Weekly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartPart.Text = "Fortnightly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Fortnightly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartPart.Text = "Monthly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Monthly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        ElseIf cmbFreqPartPart.Text = "Quarterly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Quarterly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartPart.Text = "6 Monthly" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * SixMonthly
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartPart.Text = "Annually" Then
            
			Dim tmpValuePartnerPartTime As Decimal
			tmpValuePartnerPartTime = latestPartnerPartTimeInvest * Annually
            
            lblParttimePartSub.Text = Format(tmpValuePartnerPartTime, "#,###.00").ToString()
            
        End If
        
        
        ' The subtotal now reflects this amount and frequency; the combined figure and total must
        ' be calculated again.
        lblCombinedPartTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtPartInParttimeValue.Focus()
	    End Try
        
        
        
    End Sub
	
	''' <summary>
	''' Partner overtime frequency handler. It flags lblCombinedOverTimeSub, the same label the
	''' user's own overtime handler flags.
	''' </summary>
	Private Sub cmbFreqPartOver_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFreqPartOver.SelectedIndexChanged
        
        ' Silent default, as in the other frequency handlers.
        If txtPartInOvertimeValue.Text = "" Then
            txtPartInOvertimeValue.Text = "0"
        End If
        
        
        '--test for numeric input
        If Not IsNumeric(txtPartInOvertimeValue.Text) Then
            
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartInOvertimeValue.Focus()
            
            ' Marks the shared overtime combined label stale even though only the partner's half
            ' is invalid.
            lblCombinedOverTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        
	Dim latestPartOverTimeInvest As Decimal
	    Try
	    ' Implicit conversion; overflow is caught below.
	    latestPartOverTimeInvest = txtPartInOvertimeValue.Text
        
        
        
        ' Writes lblOvertimePartSub only; the user's own overtime subtotal is left as it is.
        If cmbFreqPartOver.Text = "Weekly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Weekly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartOver.Text = "Fortnightly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Fortnightly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
        ElseIf cmbFreqPartOver.Text = "Monthly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Monthly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
        ElseIf cmbFreqPartOver.Text = "Quarterly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Quarterly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartOver.Text = "6 Monthly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * SixMonthly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartOver.Text = "Annually" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Annually
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
        End If
        
        
        ' Either overtime subtotal changing stales the one shared combined overtime label.
        lblCombinedOverTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtPartInOvertimeValue.Focus()
	    End Try
        
        
        
    End Sub
	
	''' <summary>
	''' Partner overtime KeyUp handler, mirroring the user's own overtime handler but writing
	''' lblOvertimePartSub.
	''' </summary>
	Private Sub txtPartInOvertimeValue_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartInOvertimeValue.KeyUp
        
        ' An emptied box is reset to "0" and its subtotal to "0.00", with a message and the zero
        ' selected for overwriting.
        If txtPartInOvertimeValue.Text = "" Then
            txtPartInOvertimeValue.Text = "0"
            MsgBox("Please supply a value for your partner's overtime income", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblOvertimePartSub.Text = "0.00"
            txtPartInOvertimeValue.Focus()
            txtPartInOvertimeValue.SelectAll()
            
            ' Shared with the user's own overtime income, so this also invalidates that combined
            ' overtime figure.
            lblCombinedOverTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
        '--test for numeric input
        If Not IsNumeric(txtPartInOvertimeValue.Text) Then
            
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartInOvertimeValue.Focus()
            
            lblCombinedOverTimeSub.Text = "Recalculate"
            lblAnnualIncomeTotal.Text = ""
            Exit Sub
            
        End If
        
        
	Dim latestPartOverTimeInvest As Decimal
	    Try
	    ' Reads the box after the numeric check, so only an out-of-range value can fail here.
	    latestPartOverTimeInvest = txtPartInOvertimeValue.Text
        
        
        
        If cmbFreqPartOver.Text = "Weekly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Weekly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartOver.Text = "Fortnightly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Fortnightly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
        ElseIf cmbFreqPartOver.Text = "Monthly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Monthly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
        ElseIf cmbFreqPartOver.Text = "Quarterly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Quarterly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartOver.Text = "6 Monthly" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * SixMonthly
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
            
        ElseIf cmbFreqPartOver.Text = "Annually" Then
            
			Dim tmpValuePartOver As Decimal
			tmpValuePartOver = latestPartOverTimeInvest * Annually
            
            lblOvertimePartSub.Text = Format(tmpValuePartOver, "#,###.00").ToString()
            
        End If
        
        
        ' Reached after a successful conversion; no stamp is applied on overflow.
        lblCombinedOverTimeSub.Text = "Recalculate"
        lblAnnualIncomeTotal.Text = ""
	    Catch ex As OverflowException
	        MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
	        txtPartInOvertimeValue.Focus()
	    End Try
        
        
        
    End Sub
	
	''' <summary>
	''' Saves the income tab. Each String-to-Decimal conversion can raise InvalidCastException,
	''' which the first Catch turns into a "valid amount" message. Any other exception, including
	''' one from saveIncomeData, gets the database message. The success message and tab preparation
	''' run only when the Try completes without exiting.
	''' </summary>
	Private Sub btnSaveIncomeData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveIncomeData.Click
        
		
		Try
		Dim tmpSelfFullDBtext As Decimal
		' Amount boxes are converted implicitly; a box still holding text that failed an IsNumeric
		' check fails here.
		tmpSelfFullDBtext = txtSelfInFullValue.Text
        
		Dim tmpPartInFullDBtext As Decimal
		tmpPartInFullDBtext = txtPartInFullValue.Text
        
		Dim tmpSelfParttimeDBtext As Decimal
		tmpSelfParttimeDBtext = txtSelfInParttimeValue.Text
        
		Dim tmpPartInParttimeDBtext As Decimal
		tmpPartInParttimeDBtext = txtPartInParttimeValue.Text
        
		Dim tmpSelfInOvertimeDBtext As Decimal
		tmpSelfInOvertimeDBtext = txtSelfInOvertimeValue.Text
        
		Dim tmpPartInOvertimeDBtext As Decimal
		tmpPartInOvertimeDBtext = txtPartInOvertimeValue.Text
        
		Dim tmpSelfFullTimeCombCriteriaDBtext As String
		' Frequency texts are saved as the strings the combos show.
		tmpSelfFullTimeCombCriteriaDBtext = cmbFreqSelfFull.Text
        
		Dim tmpPartInFullTimeCombCriteriaDBtext As String
		tmpPartInFullTimeCombCriteriaDBtext = cmbFreqPartFull.Text
        
		Dim tmpSelfPartTimeCombCriteriaDBtext As String
		tmpSelfPartTimeCombCriteriaDBtext = cmbFreqSelfPart.Text
        
		Dim tmpPartInPartTimeCombCriteriaDBtext As String
		tmpPartInPartTimeCombCriteriaDBtext = cmbFreqPartPart.Text
        
		Dim tmpSelfOverTimeCombCriteriaDBtext As String
		tmpSelfOverTimeCombCriteriaDBtext = cmbFreqSelfOver.Text
        
		Dim tmpPartInOverTimeCombCriteriaDBtext As String
		tmpPartInOverTimeCombCriteriaDBtext = cmbFreqPartOver.Text
        
		Dim tmpSelfFullCombinedValueDBtext As Decimal
		' Subtotals are read back from their displayed text, so what the handlers wrote into these
		' labels is what gets saved.
		tmpSelfFullCombinedValueDBtext = lblFulltimeSelfSub.Text
        
		Dim tmpPartInFullCombinedValueDBtext As Decimal
		tmpPartInFullCombinedValueDBtext = lblFulltimePartSub.Text
        
		Dim tmpSelfPartCombinedValueDBtext As Decimal
		tmpSelfPartCombinedValueDBtext = lblParttimeSelfSub.Text
        
		Dim tmpPartInPartCombinedValueDBtext As Decimal
		tmpPartInPartCombinedValueDBtext = lblParttimePartSub.Text
        
		Dim tmpSelfOverCombinedValueDBtext As Decimal
		tmpSelfOverCombinedValueDBtext = lblOvertimeSelfSub.Text
        
		Dim tmpPartInOverCombinedValueDBtext As Decimal
		tmpPartInOverCombinedValueDBtext = lblOvertimePartSub.Text
        
        
        ' This check must come before the conversion on the next line: "Recalculate" is not a
        ' number, and converting it would raise InvalidCastException and show the wrong message.
        ' Exit Sub inside the Try skips the success message and tab refresh.
        If lblCombinedFullTimeSub.Text = "Recalculate" Then
            MsgBox("Please click on Calculate Incomes", MsgBoxStyle.Critical, "Basic Budget - Form error")
            Exit Sub
        End If
        
		Dim tmpFullTimeCombinedDBtext As Decimal
		tmpFullTimeCombinedDBtext = lblCombinedFullTimeSub.Text
        
        If lblCombinedPartTimeSub.Text = "Recalculate" Then
            MsgBox("Please click on Calculate Incomes", MsgBoxStyle.Critical, "Basic Budget - Form error")
            Exit Sub
        End If
        
		Dim tmpPartTimeCombinedDBtext As Decimal
		tmpPartTimeCombinedDBtext = lblCombinedPartTimeSub.Text
        
        ' Either overtime handler sets this label, so an edit to either person's overtime blocks
        ' the save here.
        If lblCombinedOverTimeSub.Text = "Recalculate" Then
            MsgBox("Please click on Calculate Incomes", MsgBoxStyle.Critical, "Basic Budget - Form error")
            Exit Sub
        End If
        
		Dim tmpOverTimeCombinedDBtext As Decimal
		tmpOverTimeCombinedDBtext = lblCombinedOverTimeSub.Text
		
		
		Dim tmpTotalAnnualIncomeValueDBtext As Decimal
		' The handlers blank this label whenever they flag a combined label. If it is still empty
		' here, converting "" raises InvalidCastException and the user sees the "valid amount"
		' message.
		tmpTotalAnnualIncomeValueDBtext = lblAnnualIncomeTotal.Text
		
		
		Dim tmpIncomeCapturedDateDBtext As String
		tmpIncomeCapturedDateDBtext = lblIncomeCaptureDate.Text
		
		
			' A new data access object is created for each save.
			Dim myData As New DataAccessLayer.DataAccesslayer
			' Arguments come in groups of amount, frequency text and subtotal, in this order: self
			' full time, partner full time, self part time, partner part time, self overtime,
			' partner overtime. The three combined figures and the annual total follow.
			' saveIncomeData's parameter order must match, because swapping two values of the same
			' type would still compile.
			myData.saveIncomeData(tmpSelfFullDBtext, tmpSelfFullTimeCombCriteriaDBtext, tmpSelfFullCombinedValueDBtext, tmpPartInFullDBtext, tmpPartInFullTimeCombCriteriaDBtext, tmpPartInFullCombinedValueDBtext, tmpSelfParttimeDBtext, tmpSelfPartTimeCombCriteriaDBtext, tmpSelfPartCombinedValueDBtext, tmpPartInParttimeDBtext, tmpPartInPartTimeCombCriteriaDBtext, tmpPartInPartCombinedValueDBtext, tmpSelfInOvertimeDBtext, tmpSelfOverTimeCombCriteriaDBtext, tmpSelfOverCombinedValueDBtext, tmpPartInOvertimeDBtext, tmpPartInOverTimeCombCriteriaDBtext, tmpPartInOverCombinedValueDBtext, tmpFullTimeCombinedDBtext, tmpPartTimeCombinedDBtext, tmpOverTimeCombinedDBtext, tmpTotalAnnualIncomeValueDBtext)
			
		Catch ex As InvalidCastException
			' Every conversion happens before the save call, so a conversion failure means nothing
			' has been sent to the data access layer.
			MsgBox("Please enter a valid amount in every value box", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
			Exit Sub
		Catch ex As Exception
			' Any failure other than a bad conversion, including one raised inside saveIncomeData,
			' ends up here.
			MsgBox("An error has occurred while trying to save data", MsgBoxStyle.Critical, "Basic Budget - Database error")
			Exit Sub
		End Try
		
		' Reached only when no Catch ran and no "Recalculate" check exited.
		MsgBox("Income budget data successfully captured", MsgBoxStyle.Information, "Basic Budget")
		
		' Runs only after a successful save; a failed save leaves every box and label as the user
		' left them, so they can be corrected and saved again.
		PrepIncomeTabForm()
		PrepSummeryTab()
        
        
    End Sub
End Class
