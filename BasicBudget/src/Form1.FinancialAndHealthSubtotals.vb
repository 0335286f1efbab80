' Turns an amount and a pay period into a subtotal for several finance and health items: partner
' insurance, two custom entries, doctor and dentist. Each item has a value text box, a period
' combo box and a subtotal label. Its handlers convert the typed amount to Decimal, multiply it by
' the Form1 factor named after the chosen period (Weekly, Fortnightly, Monthly, Quarterly,
' SixMonthly or Annually), and write the product to the label as "#,###.00". The factors are
' shared, read-only inputs for every handler, so changing one changes every subtotal that uses
' that period. A selection change and a key release in the box run the same calculation, so the
' label follows edits from either control.
Imports System
Imports System.Windows
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DataAccessLayer
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.CompilerServices
Imports System.Math


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "



#End Region

    ''' <summary>
    ''' Recalculates the partner insurance subtotal when a different pay period is picked, reading
    ''' whatever amount is already in the text box.
    ''' </summary>
    Private Sub cboPartnerInsurancePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPartnerInsurancePP.SelectedIndexChanged
        ' An empty box is silently treated as zero here, unlike the key handler, which also warns
        ' the user; writing "0" back keeps the box and the label consistent.
        If txtPartnerInsuranceValue.Text = "" Then
            txtPartnerInsuranceValue.Text = "0"
        End If
        ' IsNumeric is checked first so the implicit String-to-Decimal assignment below does not
        ' throw on text such as "abc"; on failure the label keeps its previous value.
        If Not IsNumeric(txtPartnerInsuranceValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerInsuranceValue.Focus()
            Exit Sub
        End If

        Dim PartnerInsuranceValue As Decimal
        ' Only OverflowException is caught. It covers text that IsNumeric accepts but Decimal
        ' cannot hold, such as "1e30", and a product that exceeds the Decimal range.
        Try
        ' Implicit conversion from the box text to Decimal, which needs Option Strict Off and
        ' parses with the current culture, so a value such as "1,200" is read as 1200.
        PartnerInsuranceValue = txtPartnerInsuranceValue.Text

        ' Period names are matched as exact strings against the combo text, so list items must be
        ' spelled exactly "Weekly", "Fortnightly", "Monthly", "Quarterly", "6 Monthly" or
        ' "Annually".
        If cboPartnerInsurancePP.Text = "Weekly" Then
            Dim PartnerInsuranceVWeekly As Decimal
            PartnerInsuranceVWeekly = Decimal.Multiply(PartnerInsuranceValue, Weekly)
            ' The "#,###.00" pattern gives thousands separators and exactly two decimals. For
            ' example, a product of 1234.5 shows as "1,234.50", and a product of 0 shows as ".00",
            ' because "#" suppresses the leading zero.
            lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVWeekly, "#,###.00").ToString
        Else
            If cboPartnerInsurancePP.Text = "Fortnightly" Then
                Dim PartnerInsuranceVFortnightly As Decimal
                PartnerInsuranceVFortnightly = Decimal.Multiply(PartnerInsuranceValue, Fortnightly)
                lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVFortnightly, "#,###.00").ToString
            Else
                If cboPartnerInsurancePP.Text = "Monthly" Then
                    Dim PartnerInsuranceVMonthly As Decimal
                    PartnerInsuranceVMonthly = Decimal.Multiply(PartnerInsuranceValue, Monthly)
                    lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVMonthly, "#,###.00").ToString
                Else
                    If cboPartnerInsurancePP.Text = "Quarterly" Then
                        Dim PartnerInsuranceVQuarterly As Decimal
                        PartnerInsuranceVQuarterly = Decimal.Multiply(PartnerInsuranceValue, Quarterly)
                        lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVQuarterly, "#,###.00").ToString
                    Else
                        If cboPartnerInsurancePP.Text = "6 Monthly" Then
                            Dim PartnerInsuranceV6Monthly As Decimal
                            PartnerInsuranceV6Monthly = Decimal.Multiply(PartnerInsuranceValue, SixMonthly)
                            lblPartnerInsuranceSub.Text = Format(PartnerInsuranceV6Monthly, "#,###.00").ToString
                        Else
                            ' If the combo text matches none of the six names, no branch runs and
                            ' the subtotal label keeps its old text.
                            If cboPartnerInsurancePP.Text = "Annually" Then
                                Dim PartnerInsuranceVAnnually As Decimal
                                PartnerInsuranceVAnnually = Decimal.Multiply(PartnerInsuranceValue, Annually)
                                lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Focus returns to the amount box so the user can shorten the value; the label is left
            ' as it was before this attempt.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerInsuranceValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Runs after every key release in the partner insurance box, including navigation keys, so the
    ''' subtotal is recomputed on each keystroke using the currently selected period.
    ''' </summary>
    Private Sub txtPartnerInsuranceValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPartnerInsuranceValue.KeyUp
        ' Clearing the box, for example by deleting its last digit, resets the amount to "0",
        ' shows a prompt and sets the label directly to "0.00" instead of going through the format
        ' below.
        If txtPartnerInsuranceValue.Text = "" Then
            txtPartnerInsuranceValue.Text = "0"
            MsgBox("Please supply a value for partner insurance", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblPartnerInsuranceSub.Text = "0.00"
            txtPartnerInsuranceValue.Focus()
            ' Selecting the inserted "0" means the next typed digit replaces it instead of being
            ' appended after it.
            txtPartnerInsuranceValue.SelectAll()
            Exit Sub
        End If

        ' Partial entries such as "-" or "." fail IsNumeric and raise this message on the
        ' keystroke that produced them.
        If Not IsNumeric(txtPartnerInsuranceValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerInsuranceValue.Focus()
            Exit Sub
        End If

        Dim PartnerInsuranceValue As Decimal
        Try
        ' Same culture-aware implicit conversion as the selection handler; the two handlers must
        ' stay in step so both controls produce the same subtotal.
        PartnerInsuranceValue = txtPartnerInsuranceValue.Text

        ' If no period has been chosen yet, the combo text matches none of the branches, so typing
        ' updates nothing until a period is selected.
        If cboPartnerInsurancePP.Text = "Weekly" Then
            Dim PartnerInsuranceVWeekly As Decimal
            PartnerInsuranceVWeekly = Decimal.Multiply(PartnerInsuranceValue, Weekly)
            lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVWeekly, "#,###.00").ToString
        Else
            If cboPartnerInsurancePP.Text = "Fortnightly" Then
                Dim PartnerInsuranceVFortnightly As Decimal
                PartnerInsuranceVFortnightly = Decimal.Multiply(PartnerInsuranceValue, Fortnightly)
                lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVFortnightly, "#,###.00").ToString
            Else
                If cboPartnerInsurancePP.Text = "Monthly" Then
                    Dim PartnerInsuranceVMonthly As Decimal
                    PartnerInsuranceVMonthly = Decimal.Multiply(PartnerInsuranceValue, Monthly)
                    lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVMonthly, "#,###.00").ToString
                Else
                    If cboPartnerInsurancePP.Text = "Quarterly" Then
                        Dim PartnerInsuranceVQuarterly As Decimal
                        PartnerInsuranceVQuarterly = Decimal.Multiply(PartnerInsuranceValue, Quarterly)
                        lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVQuarterly, "#,###.00").ToString
                    Else
                        If cboPartnerInsurancePP.Text = "6 Monthly" Then
                            Dim PartnerInsuranceV6Monthly As Decimal
                            PartnerInsuranceV6Monthly = Decimal.Multiply(PartnerInsuranceValue, SixMonthly)
                            lblPartnerInsuranceSub.Text = Format(PartnerInsuranceV6Monthly, "#,###.00").ToString
                        Else
                            ' The final branch has no Else, so any other combo text leaves the
                            ' label unchanged.
                            If cboPartnerInsurancePP.Text = "Annually" Then
                                Dim PartnerInsuranceVAnnually As Decimal
                                PartnerInsuranceVAnnually = Decimal.Multiply(PartnerInsuranceValue, Annually)
                                lblPartnerInsuranceSub.Text = Format(PartnerInsuranceVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Reached when the typed value or its product is beyond the Decimal range; keeping
            ' focus lets the user remove digits straight away.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtPartnerInsuranceValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the first custom financial entry when its pay period changes, following the
    ''' same steps as the partner insurance selection handler.
    ''' </summary>
    Private Sub cboFinanCustOnePP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFinanCustOnePP.SelectedIndexChanged
        ' Blank input counts as zero without a warning, so switching periods on an empty row gives
        ' a zero subtotal, formatted as ".00".
        If txtFinanCustOneValue.Text = "" Then
            txtFinanCustOneValue.Text = "0"
        End If
        If Not IsNumeric(txtFinanCustOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustOneValue.Focus()
            Exit Sub
        End If

        Dim FinanCustOneValue As Decimal
        Try
        ' The Decimal conversion sits inside the Try, so an oversized value such as "1e30" lands
        ' in the overflow handler instead of escaping the event.
        FinanCustOneValue = txtFinanCustOneValue.Text

        ' Each branch uses the same factor name as its period text, except "6 Monthly", which maps
        ' to SixMonthly.
        If cboFinanCustOnePP.Text = "Weekly" Then
            Dim FinanCustOneVWeekly As Decimal
            FinanCustOneVWeekly = Decimal.Multiply(FinanCustOneValue, Weekly)
            lblFinanCustOneSub.Text = Format(FinanCustOneVWeekly, "#,###.00").ToString
        Else
            If cboFinanCustOnePP.Text = "Fortnightly" Then
                Dim FinanCustOneVFortnightly As Decimal
                FinanCustOneVFortnightly = Decimal.Multiply(FinanCustOneValue, Fortnightly)
                lblFinanCustOneSub.Text = Format(FinanCustOneVFortnightly, "#,###.00").ToString
            Else
                If cboFinanCustOnePP.Text = "Monthly" Then
                    Dim FinanCustOneVMonthly As Decimal
                    FinanCustOneVMonthly = Decimal.Multiply(FinanCustOneValue, Monthly)
                    lblFinanCustOneSub.Text = Format(FinanCustOneVMonthly, "#,###.00").ToString
                Else
                    If cboFinanCustOnePP.Text = "Quarterly" Then
                        Dim FinanCustOneVQuarterly As Decimal
                        FinanCustOneVQuarterly = Decimal.Multiply(FinanCustOneValue, Quarterly)
                        lblFinanCustOneSub.Text = Format(FinanCustOneVQuarterly, "#,###.00").ToString
                    Else
                        If cboFinanCustOnePP.Text = "6 Monthly" Then
                            Dim FinanCustOneV6Monthly As Decimal
                            FinanCustOneV6Monthly = Decimal.Multiply(FinanCustOneValue, SixMonthly)
                            lblFinanCustOneSub.Text = Format(FinanCustOneV6Monthly, "#,###.00").ToString
                        Else
                            ' Annually is the last period checked; text outside the six known
                            ' names leaves lblFinanCustOneSub unchanged.
                            If cboFinanCustOnePP.Text = "Annually" Then
                                Dim FinanCustOneVAnnually As Decimal
                                FinanCustOneVAnnually = Decimal.Multiply(FinanCustOneValue, Annually)
                                lblFinanCustOneSub.Text = Format(FinanCustOneVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Errors other than overflow are not caught here and would propagate out of the event
            ' handler.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustOneValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Per-keystroke recalculation for the first custom entry, paired with its combo handler above;
    ''' the empty-box prompt text is the only part specific to this row.
    ''' </summary>
    Private Sub txtFinanCustOneValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFinanCustOneValue.KeyUp
        ' Empty text triggers a reset to "0", a warning, and an explicit "0.00" subtotal, which
        ' skips the multiplication entirely.
        If txtFinanCustOneValue.Text = "" Then
            txtFinanCustOneValue.Text = "0"
            MsgBox("Please supply a value for custom one", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblFinanCustOneSub.Text = "0.00"
            txtFinanCustOneValue.Focus()
            ' Selecting all of the inserted zero makes the user's next key overwrite it.
            txtFinanCustOneValue.SelectAll()
            Exit Sub
        End If

        ' Non-numeric text stops the update, so the label keeps showing the last valid subtotal
        ' while the error stands.
        If Not IsNumeric(txtFinanCustOneValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustOneValue.Focus()
            Exit Sub
        End If

        Dim FinanCustOneValue As Decimal
        Try
        ' Implicit conversion of the validated text, so a culture-formatted value such as
        ' "1,200.50" becomes 1200.50 before it is multiplied.
        FinanCustOneValue = txtFinanCustOneValue.Text

        ' The branch chain is evaluated in order and at most one label assignment runs per
        ' keystroke.
        If cboFinanCustOnePP.Text = "Weekly" Then
            Dim FinanCustOneVWeekly As Decimal
            FinanCustOneVWeekly = Decimal.Multiply(FinanCustOneValue, Weekly)
            lblFinanCustOneSub.Text = Format(FinanCustOneVWeekly, "#,###.00").ToString
        Else
            If cboFinanCustOnePP.Text = "Fortnightly" Then
                Dim FinanCustOneVFortnightly As Decimal
                FinanCustOneVFortnightly = Decimal.Multiply(FinanCustOneValue, Fortnightly)
                lblFinanCustOneSub.Text = Format(FinanCustOneVFortnightly, "#,###.00").ToString
            Else
                If cboFinanCustOnePP.Text = "Monthly" Then
                    Dim FinanCustOneVMonthly As Decimal
                    FinanCustOneVMonthly = Decimal.Multiply(FinanCustOneValue, Monthly)
                    lblFinanCustOneSub.Text = Format(FinanCustOneVMonthly, "#,###.00").ToString
                Else
                    If cboFinanCustOnePP.Text = "Quarterly" Then
                        Dim FinanCustOneVQuarterly As Decimal
                        FinanCustOneVQuarterly = Decimal.Multiply(FinanCustOneValue, Quarterly)
                        lblFinanCustOneSub.Text = Format(FinanCustOneVQuarterly, "#,###.00").ToString
                    Else
                        If cboFinanCustOnePP.Text = "6 Monthly" Then
                            Dim FinanCustOneV6Monthly As Decimal
                            FinanCustOneV6Monthly = Decimal.Multiply(FinanCustOneValue, SixMonthly)
                            lblFinanCustOneSub.Text = Format(FinanCustOneV6Monthly, "#,###.00").ToString
                        Else
                            If cboFinanCustOnePP.Text = "Annually" Then
                                Dim FinanCustOneVAnnually As Decimal
                                FinanCustOneVAnnually = Decimal.Multiply(FinanCustOneValue, Annually)
                                lblFinanCustOneSub.Text = Format(FinanCustOneVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Overflow leaves the previous subtotal in place and returns focus to the amount box.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustOneValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Selection handler for the second custom entry; it mirrors the first custom entry but writes
    ''' to lblFinanCustTwoSub.
    ''' </summary>
    Private Sub cboFinanCustTwoPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFinanCustTwoPP.SelectedIndexChanged
        ' Defaulting to "0" here keeps the IsNumeric check below from rejecting a row the user has
        ' not filled in yet.
        If txtFinanCustTwoValue.Text = "" Then
            txtFinanCustTwoValue.Text = "0"
        End If
        If Not IsNumeric(txtFinanCustTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustTwoValue.Focus()
            Exit Sub
        End If

        Dim FinanCustTwoValue As Decimal
        Try
        ' Conversion and multiplication share one Try, so one overflow message covers both an
        ' unrepresentable input and an oversized product.
        FinanCustTwoValue = txtFinanCustTwoValue.Text

        ' Matching is on the displayed combo text rather than SelectedIndex, so reordering the
        ' list items does not change which factor is used.
        If cboFinanCustTwoPP.Text = "Weekly" Then
            Dim FinanCustTwoVWeekly As Decimal
            FinanCustTwoVWeekly = Decimal.Multiply(FinanCustTwoValue, Weekly)
            lblFinanCustTwoSub.Text = Format(FinanCustTwoVWeekly, "#,###.00").ToString
        Else
            If cboFinanCustTwoPP.Text = "Fortnightly" Then
                Dim FinanCustTwoVFortnightly As Decimal
                FinanCustTwoVFortnightly = Decimal.Multiply(FinanCustTwoValue, Fortnightly)
                lblFinanCustTwoSub.Text = Format(FinanCustTwoVFortnightly, "#,###.00").ToString
            Else
                If cboFinanCustTwoPP.Text = "Monthly" Then
                    Dim FinanCustTwoVMonthly As Decimal
                    FinanCustTwoVMonthly = Decimal.Multiply(FinanCustTwoValue, Monthly)
                    lblFinanCustTwoSub.Text = Format(FinanCustTwoVMonthly, "#,###.00").ToString
                Else
                    If cboFinanCustTwoPP.Text = "Quarterly" Then
                        Dim FinanCustTwoVQuarterly As Decimal
                        FinanCustTwoVQuarterly = Decimal.Multiply(FinanCustTwoValue, Quarterly)
                        lblFinanCustTwoSub.Text = Format(FinanCustTwoVQuarterly, "#,###.00").ToString
                    Else
                        If cboFinanCustTwoPP.Text = "6 Monthly" Then
                            Dim FinanCustTwoV6Monthly As Decimal
                            FinanCustTwoV6Monthly = Decimal.Multiply(FinanCustTwoValue, SixMonthly)
                            lblFinanCustTwoSub.Text = Format(FinanCustTwoV6Monthly, "#,###.00").ToString
                        Else
                            ' No default branch follows, so unrecognised period text produces no
                            ' update.
                            If cboFinanCustTwoPP.Text = "Annually" Then
                                Dim FinanCustTwoVAnnually As Decimal
                                FinanCustTwoVAnnually = Decimal.Multiply(FinanCustTwoValue, Annually)
                                lblFinanCustTwoSub.Text = Format(FinanCustTwoVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Only the amount box receives focus; the combo selection that raised the event
            ' remains as chosen.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustTwoValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Key-release handler for the second custom entry, recomputing its subtotal on every key with
    ''' the current period selection.
    ''' </summary>
    Private Sub txtFinanCustTwoValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFinanCustTwoValue.KeyUp
        ' An empty box is replaced with "0", and the user is warned before the subtotal is forced
        ' to "0.00".
        If txtFinanCustTwoValue.Text = "" Then
            txtFinanCustTwoValue.Text = "0"
            MsgBox("Please supply a value for custom two", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            lblFinanCustTwoSub.Text = "0.00"
            txtFinanCustTwoValue.Focus()
            txtFinanCustTwoValue.SelectAll()
            ' Leaving early after the reset prevents the calculation below from running on the
            ' value just inserted.
            Exit Sub
        End If

        ' Rejected text such as "12a" leaves lblFinanCustTwoSub showing the subtotal from the last
        ' valid keystroke.
        If Not IsNumeric(txtFinanCustTwoValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustTwoValue.Focus()
            Exit Sub
        End If

        Dim FinanCustTwoValue As Decimal
        Try
        ' The validated text is assigned straight to a Decimal, relying on VB's late conversion
        ' rules and the current culture.
        FinanCustTwoValue = txtFinanCustTwoValue.Text

        ' For a product of 1500, every branch writes "1,500.00"; only the factor used depends on
        ' the selected period.
        If cboFinanCustTwoPP.Text = "Weekly" Then
            Dim FinanCustTwoVWeekly As Decimal
            FinanCustTwoVWeekly = Decimal.Multiply(FinanCustTwoValue, Weekly)
            lblFinanCustTwoSub.Text = Format(FinanCustTwoVWeekly, "#,###.00").ToString
        Else
            If cboFinanCustTwoPP.Text = "Fortnightly" Then
                Dim FinanCustTwoVFortnightly As Decimal
                FinanCustTwoVFortnightly = Decimal.Multiply(FinanCustTwoValue, Fortnightly)
                lblFinanCustTwoSub.Text = Format(FinanCustTwoVFortnightly, "#,###.00").ToString
            Else
                If cboFinanCustTwoPP.Text = "Monthly" Then
                    Dim FinanCustTwoVMonthly As Decimal
                    FinanCustTwoVMonthly = Decimal.Multiply(FinanCustTwoValue, Monthly)
                    lblFinanCustTwoSub.Text = Format(FinanCustTwoVMonthly, "#,###.00").ToString
                Else
                    If cboFinanCustTwoPP.Text = "Quarterly" Then
                        Dim FinanCustTwoVQuarterly As Decimal
                        FinanCustTwoVQuarterly = Decimal.Multiply(FinanCustTwoValue, Quarterly)
                        lblFinanCustTwoSub.Text = Format(FinanCustTwoVQuarterly, "#,###.00").ToString
                    Else
                        If cboFinanCustTwoPP.Text = "6 Monthly" Then
                            Dim FinanCustTwoV6Monthly As Decimal
                            FinanCustTwoV6Monthly = Decimal.Multiply(FinanCustTwoValue, SixMonthly)
                            lblFinanCustTwoSub.Text = Format(FinanCustTwoV6Monthly, "#,###.00").ToString
                        Else
                            If cboFinanCustTwoPP.Text = "Annually" Then
                                Dim FinanCustTwoVAnnually As Decimal
                                FinanCustTwoVAnnually = Decimal.Multiply(FinanCustTwoValue, Annually)
                                lblFinanCustTwoSub.Text = Format(FinanCustTwoVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Shown when the entry or its product is beyond the Decimal range; focus stays on the
            ' box for correction.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtFinanCustTwoValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Doctor row selection handler; this row's controls use a "cmb" prefix, but the logic matches
    ''' the other period handlers.
    ''' </summary>
    Private Sub cmbDocPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDocPP.SelectedIndexChanged
        ' A blank doctor amount is stored as "0" before validation, so choosing a period on an
        ' empty row yields a zero subtotal.
        If txtDocValue.Text = "" Then
            txtDocValue.Text = "0"
        End If
        If Not IsNumeric(txtDocValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDocValue.Focus()
            Exit Sub
        End If

        Dim DocValue As Decimal
        Try
        ' Conversion happens inside the Try so that very large text such as "1e30" is reported as
        ' an overflow.
        DocValue = txtDocValue.Text

        ' Exact, case-matched text comparison selects which shared factor multiplies the doctor
        ' amount.
        If cmbDocPP.Text = "Weekly" Then
            Dim DocVWeekly As Decimal
            DocVWeekly = Decimal.Multiply(DocValue, Weekly)
            lblDocSub.Text = Format(DocVWeekly, "#,###.00").ToString
        Else
            If cmbDocPP.Text = "Fortnightly" Then
                Dim DocVFortnightly As Decimal
                DocVFortnightly = Decimal.Multiply(DocValue, Fortnightly)
                lblDocSub.Text = Format(DocVFortnightly, "#,###.00").ToString
            Else
                If cmbDocPP.Text = "Monthly" Then
                    Dim DocVMonthly As Decimal
                    DocVMonthly = Decimal.Multiply(DocValue, Monthly)
                    lblDocSub.Text = Format(DocVMonthly, "#,###.00").ToString
                Else
                    If cmbDocPP.Text = "Quarterly" Then
                        Dim DocVQuarterly As Decimal
                        DocVQuarterly = Decimal.Multiply(DocValue, Quarterly)
                        lblDocSub.Text = Format(DocVQuarterly, "#,###.00").ToString
                    Else
                        If cmbDocPP.Text = "6 Monthly" Then
                            Dim DocV6Monthly As Decimal
                            DocV6Monthly = Decimal.Multiply(DocValue, SixMonthly)
                            lblDocSub.Text = Format(DocV6Monthly, "#,###.00").ToString
                        Else
                            ' The chain ends without an Else, so the label keeps its old value if
                            ' the combo text is anything else.
                            If cmbDocPP.Text = "Annually" Then
                                Dim DocVAnnually As Decimal
                                DocVAnnually = Decimal.Multiply(DocValue, Annually)
                                lblDocSub.Text = Format(DocVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Overflow message for the doctor row; the label is not cleared.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDocValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the doctor subtotal after each key release, using whichever period cmbDocPP
    ''' currently shows.
    ''' </summary>
    Private Sub txtDocValue_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDocValue.KeyUp
        ' Emptying the box restores "0", warns the user and writes "0.00" directly, bypassing the
        ' "#,###.00" format that would give ".00".
        If txtDocValue.Text = "" Then
            txtDocValue.Text = "0"
            MsgBox("Please supply a value for the doctor section", MsgBoxStyle.Exclamation, "Basic Budget - Form error")
            ' Writing the zero subtotal here keeps the label from showing a figure for an amount
            ' that has been deleted.
            lblDocSub.Text = "0.00"
            txtDocValue.Focus()
            ' Focus plus SelectAll leaves the reinserted zero highlighted, so typing replaces it.
            txtDocValue.SelectAll()
            Exit Sub
        End If

        If Not IsNumeric(txtDocValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDocValue.Focus()
            Exit Sub
        End If

        Dim DocValue As Decimal
        Try
        ' Implicit Decimal conversion of text already accepted by IsNumeric; an unsupported format
        ' would raise an uncaught cast error rather than the overflow message.
        DocValue = txtDocValue.Text

        ' The period must already be chosen; with blank combo text none of the branches run and
        ' the subtotal stays as it was.
        If cmbDocPP.Text = "Weekly" Then
            Dim DocVWeekly As Decimal
            DocVWeekly = Decimal.Multiply(DocValue, Weekly)
            lblDocSub.Text = Format(DocVWeekly, "#,###.00").ToString
        Else
            If cmbDocPP.Text = "Fortnightly" Then
                Dim DocVFortnightly As Decimal
                DocVFortnightly = Decimal.Multiply(DocValue, Fortnightly)
                lblDocSub.Text = Format(DocVFortnightly, "#,###.00").ToString
            Else
                If cmbDocPP.Text = "Monthly" Then
                    Dim DocVMonthly As Decimal
                    DocVMonthly = Decimal.Multiply(DocValue, Monthly)
                    lblDocSub.Text = Format(DocVMonthly, "#,###.00").ToString
                Else
                    If cmbDocPP.Text = "Quarterly" Then
                        Dim DocVQuarterly As Decimal
                        DocVQuarterly = Decimal.Multiply(DocValue, Quarterly)
                        lblDocSub.Text = Format(DocVQuarterly, "#,###.00").ToString
                    Else
                        If cmbDocPP.Text = "6 Monthly" Then
                            Dim DocV6Monthly As Decimal
                            DocV6Monthly = Decimal.Multiply(DocValue, SixMonthly)
                            lblDocSub.Text = Format(DocV6Monthly, "#,###.00").ToString
                        Else
                            If cmbDocPP.Text = "Annually" Then
                                Dim DocVAnnually As Decimal
                                DocVAnnually = Decimal.Multiply(DocValue, Annually)
                                lblDocSub.Text = Format(DocVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' Catches amounts or products beyond the Decimal range and returns focus to the doctor
            ' amount box.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDocValue.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Dentist row selection handler: it fills a blank amount, validates it, multiplies it by the
    ''' factor for the chosen period, and formats the result into lblDentistSub.
    ''' </summary>
    Private Sub cmbDentistPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDentistPP.SelectedIndexChanged
        ' The blank check comes before IsNumeric because an empty string would otherwise fail
        ' validation and show the numbers-only message.
        If txtDentistValue.Text = "" Then
            txtDentistValue.Text = "0"
        End If
        If Not IsNumeric(txtDentistValue.Text) Then
            MsgBox("Please use numbers only", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDentistValue.Focus()
            Exit Sub
        End If

        Dim DentistValue As Decimal
        Try
        ' Decimal holds the amount exactly, so amounts such as 0.10 are multiplied without binary
        ' floating-point rounding.
        DentistValue = txtDentistValue.Text

        ' Branch order does not matter because the six period names are distinct, so at most one
        ' branch can match.
        If cmbDentistPP.Text = "Weekly" Then
            Dim DentistVWeekly As Decimal
            DentistVWeekly = Decimal.Multiply(DentistValue, Weekly)
            lblDentistSub.Text = Format(DentistVWeekly, "#,###.00").ToString
        Else
            If cmbDentistPP.Text = "Fortnightly" Then
                Dim DentistVFortnightly As Decimal
                DentistVFortnightly = Decimal.Multiply(DentistValue, Fortnightly)
                lblDentistSub.Text = Format(DentistVFortnightly, "#,###.00").ToString
            Else
                If cmbDentistPP.Text = "Monthly" Then
                    Dim DentistVMonthly As Decimal
                    DentistVMonthly = Decimal.Multiply(DentistValue, Monthly)
                    lblDentistSub.Text = Format(DentistVMonthly, "#,###.00").ToString
                Else
                    If cmbDentistPP.Text = "Quarterly" Then
                        Dim DentistVQuarterly As Decimal
                        DentistVQuarterly = Decimal.Multiply(DentistValue, Quarterly)
                        lblDentistSub.Text = Format(DentistVQuarterly, "#,###.00").ToString
                    Else
                        If cmbDentistPP.Text = "6 Monthly" Then
                            Dim DentistV6Monthly As Decimal
                            DentistV6Monthly = Decimal.Multiply(DentistValue, SixMonthly)
                            lblDentistSub.Text = Format(DentistV6Monthly, "#,###.00").ToString
                        Else
                            ' Unmatched combo text falls through all six checks, leaving the
                            ' dentist subtotal unchanged.
                            If cmbDentistPP.Text = "Annually" Then
                                Dim DentistVAnnually As Decimal
                                DentistVAnnually = Decimal.Multiply(DentistValue, Annually)
                                lblDentistSub.Text = Format(DentistVAnnually, "#,###.00").ToString
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Catch ex As OverflowException
            ' On overflow the dentist label keeps its prior text, and focus returns to the amount
            ' box for correction.
            MsgBox("Please enter a smaller value", MsgBoxStyle.Critical, "Basic Budget - General form error")
            txtDentistValue.Focus()
        End Try
    End Sub

End Class
