' Fills the financial tab of the form from stored data: a data-access object returns a Hashtable
' of values keyed by item name, and PrepFinancialTabForm copies each amount, subtotal, custom name
' and capture date into the tab's text boxes and labels. It then selects each pay-period combo box
' from the saved period text. Reading and converting happen inside a Try, so an exception there
' shows a message, sets the form's finDB flag and returns False before any combo is touched.
' Otherwise the function returns True, even when the Hashtable came back empty.
Imports DataAccessLayer
Imports System.Data.OleDb
Imports System.Security.Permissions
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once the tab is filled and False when the Try block threw. This function sets
    ''' finDB only on the failure path, so callers can check either signal.
    ''' </summary>
    Public Function PrepFinancialTabForm() As Boolean
        ' The pay-period strings are declared outside the Try because the combo mapping after End
        ' Try reads them. When the Hashtable is empty they stay Nothing, which VB's = operator
        ' treats as equal to "", so every combo then falls to index 0.
        Dim finPersonalLoansFormatPP As String
        Dim finCreditCardsFormatPP As String
        Dim finBankFeesAndChargesFormatPP As String
        Dim finSelfTaxFormatPP As String
        Dim finSelfInsuranceFormatPP As String
        Dim finPartnerTaxFormatPP As String
        Dim finPartnerInsuranceFormatPP As String
        Dim finCustOnePPStr As String
        Dim finCustTwoppStr As String

        Try
            ' A failure to construct the data-access object is also caught by the Catch below.
            Dim dal As New DataAccessLayer.DataAccesslayer
            Dim hsh As Hashtable

            ' Values are held as Object because the Hashtable is untyped. They are only formatted,
            ' or converted with CStr, further down.
            Dim finPersonalLoansValue As Object
            Dim finCreditCardsValue As Object
            Dim finBankFeesAndChargesValue As Object
            Dim finSelfTaxValue As Object
            Dim finSelfInsuranceValue As Object
            Dim finPartnerTaxValue As Object
            Dim finPartnerInsuranceValue As Object
            Dim finCustOneValue As Object
            Dim finCustTwoValue As Object

            Dim finPersonalLoansPayPeriod As Object
            Dim finCreditCardsPayPeriod As Object
            Dim finBankFeesAndChargesPayPeriod As Object
            Dim finSelfTaxPayPeriod As Object
            Dim finSelfInsurancePayPeriod As Object
            Dim finPartnerTaxPayPeriod As Object
            Dim finPartnerInsurancePayPeriod As Object
            Dim finCustOneName As Object
            Dim finCustOnePayPeriod As Object
            Dim finCustTwoName As Object
            Dim finCustTwoPayPeriod As Object

            Dim finDate As Object

            Dim finPersonalLoansSubTotal As Object
            Dim finCreditCardsSubTotal As Object
            Dim finBankFeesAndChargesSubTotal As Object
            Dim finSelfTaxSubTotal As Object
            Dim finSelfInsuranceSubTotal As Object
            Dim finPartnerTaxSubTotal As Object
            Dim finPartnerInsuranceSubTotal As Object
            Dim finCustOneSubTotal As Object
            Dim finCustTwoSubTotal As Object

            Dim finCustOneNameStr As String
            Dim finCustTwoNameStr As String

            Dim fileCaptureDateString As String

            ' Every value arrives through this one Hashtable. Hashtable.Item returns Nothing for a
            ' key it does not hold rather than throwing, so a missing entry reads as Nothing.
            hsh = dal.populateFinancialDataTab()

            ' An empty Hashtable skips all text box and label updates, leaving them as they were.
            ' The combo mapping below still runs, and the function still returns True.
            If hsh.Count <> 0 Then
                ' Each fixed item reads three keys: Value, PayPeriod and SubTotal. The custom
                ' items also read a Name. The key text must match the keys in the returned
                ' Hashtable exactly, or the field silently becomes Nothing.
                finPersonalLoansValue = hsh.Item("FinanPersonalLoansValue")
                finPersonalLoansPayPeriod = hsh.Item("FinanPersonalLoansPayPeriod")
                finPersonalLoansSubTotal = hsh.Item("FinanPersonalLoansSubTotal")

                finCreditCardsValue = hsh.Item("FinanCreditCardsValue")
                finCreditCardsPayPeriod = hsh.Item("FinanCreditCardsPayPeriod")
                finCreditCardsSubTotal = hsh.Item("FinanCreditCardsSubTotal")

                finBankFeesAndChargesValue = hsh.Item("FinanBankFeesAndChargesValue")
                finBankFeesAndChargesPayPeriod = hsh.Item("FinanBankFeesAndChargesPayPeriod")
                finBankFeesAndChargesSubTotal = hsh.Item("FinanBankFeesAndChargesSubTotal")

                finSelfTaxValue = hsh.Item("FinanSelfTaxValue")
                finSelfTaxPayPeriod = hsh.Item("FinanSelfTaxPayPeriod")
                finSelfTaxSubTotal = hsh.Item("FinanSelfTaxSubTotal")

                finSelfInsuranceValue = hsh.Item("FinanSelfInsuranceValue")
                finSelfInsurancePayPeriod = hsh.Item("FinanSelfInsurancePayPeriod")
                finSelfInsuranceSubTotal = hsh.Item("FinanSelfInsuranceSubTotal")

                finPartnerTaxValue = hsh.Item("FinanPartnerTaxValue")
                finPartnerTaxPayPeriod = hsh.Item("FinanPartnerTaxPayPeriod")
                finPartnerTaxSubTotal = hsh.Item("FinanPartnerTaxSubTotal")

                finPartnerInsuranceValue = hsh.Item("FinanPartnerInsuranceValue")
                finPartnerInsurancePayPeriod = hsh.Item("FinanPartnerInsurancePayPeriod")
                finPartnerInsuranceSubTotal = hsh.Item("FinanPartnerInsuranceSubTotal")

                finCustOneName = hsh.Item("FinanCustOneName")
                finCustOneValue = hsh.Item("FinanCustOneValue")
                finCustOnePayPeriod = hsh.Item("FinanCustOnePayPeriod")
                finCustOneSubTotal = hsh.Item("FinanCustOneSubTotal")

                finCustTwoName = hsh.Item("FinanCustTwoName")
                finCustTwoValue = hsh.Item("FinanCustTwoValue")
                finCustTwoPayPeriod = hsh.Item("FinanCustTwoPayPeriod")
                finCustTwoSubTotal = hsh.Item("FinanCustTwoSubTotal")

                finDate = hsh.Item("FinanDate")

                ' "#,###.00" groups thousands and always shows two decimals, but gives no leading
                ' zero: 1234.5 shows as "1,234.50" and 0.5 as ".50".
                txtPersonalLoansValue.Text = Format(finPersonalLoansValue, "#,###.00")
                txtCreditCardsValue.Text = Format(finCreditCardsValue, "#,###.00")
                txtBankFeesAndChargesValue.Text = Format(finBankFeesAndChargesValue, "#,###.00")
                txtSelfTaxValue.Text = Format(finSelfTaxValue, "#,###.00")
                txtSelfInsuranceValue.Text = Format(finSelfInsuranceValue, "#,###.00")
                txtPartnerTaxValue.Text = Format(finPartnerTaxValue, "#,###.00")
                txtPartnerInsuranceValue.Text = Format(finPartnerInsuranceValue, "#,###.00")
                txtFinanCustOneValue.Text = Format(finCustOneValue, "#,###.00")
                txtFinanCustTwoValue.Text = Format(finCustTwoValue, "#,###.00")

                ' Subtotals go into labels, so the user can see them but not edit them. They use
                ' the same number format as the editable values above.
                lblPersonalLoansSub.Text = Format(finPersonalLoansSubTotal, "#,###.00")
                lblCreditCardsSub.Text = Format(finCreditCardsSubTotal, "#,###.00")
                lblBankFeesAndChargesSub.Text = Format(finBankFeesAndChargesSubTotal, "#,###.00")
                lblSelfTaxSub.Text = Format(finSelfTaxSubTotal, "#,###.00")
                lblSelfInsuranceSub.Text = Format(finSelfInsuranceSubTotal, "#,###.00")
                lblPartnerTaxSub.Text = Format(finPartnerTaxSubTotal, "#,###.00")
                lblPartnerInsuranceSub.Text = Format(finPartnerInsuranceSubTotal, "#,###.00")
                lblFinanCustOneSub.Text = Format(finCustOneSubTotal, "#,###.00")
                lblFinanCustTwoSub.Text = Format(finCustTwoSubTotal, "#,###.00")

                ' CStr turns each stored period into the text compared against the period names
                ' after the Try. A value CStr cannot convert throws here and is reported through
                ' the Catch, so no combo is set.
                finPersonalLoansFormatPP = CStr(finPersonalLoansPayPeriod)
                finCreditCardsFormatPP = CStr(finCreditCardsPayPeriod)
                finBankFeesAndChargesFormatPP = CStr(finBankFeesAndChargesPayPeriod)
                finSelfTaxFormatPP = CStr(finSelfTaxPayPeriod)
                finSelfInsuranceFormatPP = CStr(finSelfInsurancePayPeriod)
                finPartnerTaxFormatPP = CStr(finPartnerTaxPayPeriod)
                finPartnerInsuranceFormatPP = CStr(finPartnerInsurancePayPeriod)
                finCustOneNameStr = CStr(finCustOneName)
                finCustOnePPStr = CStr(finCustOnePayPeriod)
                finCustTwoNameStr = CStr(finCustTwoName)
                finCustTwoppStr = CStr(finCustTwoPayPeriod)

                fileCaptureDateString = CStr(finDate)

                ' An empty or missing custom name shows the placeholder "No data" instead of a
                ' blank box, because Nothing compares equal to "".
                If finCustOneNameStr = "" Then
                    txtFinanCustOneName.Text = "No data"
                Else
                    txtFinanCustOneName.Text = finCustOneNameStr
                End If

                If finCustTwoNameStr = "" Then
                    txtFinanCustTwoName.Text = "No data"
                Else
                    txtFinanCustTwoName.Text = finCustTwoNameStr
                End If

                ' The date is shown exactly as CStr renders the stored value, with no date
                ' formatting applied.
                lblFinancialCaptureDte.Text = "Last capture date " & fileCaptureDateString


            End If

        Catch ex As Exception
            MsgBox("An error has occurred while trying to load the data for the financial tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            ' Marks that the financial tab failed to load. The message box above and the False
            ' return are the other signs of the failure.
            finDB = True
            ' Jumping to the label skips both the combo mapping and Return True. The function
            ' therefore ends with its default Boolean value, False.
            GoTo exitFinancialTab

        End Try

        'Now set up the combo boxes selected index on the financial tab
        If finPersonalLoansFormatPP = "Weekly" Then
            ' Indexes 0 to 5 assume each period combo lists Weekly, Fortnightly, Monthly,
            ' Quarterly, 6 Monthly and Annually in that order; reordering a combo's items would
            ' select the wrong period. For example, a stored "Quarterly" selects index 3.
            cboPersonalLoansPP.SelectedIndex = 0
        ElseIf finPersonalLoansFormatPP = "Fortnightly" Then
            cboPersonalLoansPP.SelectedIndex = 1
        ElseIf finPersonalLoansFormatPP = "Monthly" Then
            cboPersonalLoansPP.SelectedIndex = 2
        ElseIf finPersonalLoansFormatPP = "Quarterly" Then
            cboPersonalLoansPP.SelectedIndex = 3
        ElseIf finPersonalLoansFormatPP = "6 Monthly" Then
            cboPersonalLoansPP.SelectedIndex = 4
        ElseIf finPersonalLoansFormatPP = "Annually" Then
            cboPersonalLoansPP.SelectedIndex = 5
        ElseIf finPersonalLoansFormatPP = "" Then
            ' An empty or Nothing period defaults to Weekly at index 0. Any other text matches no
            ' branch and leaves the combo's current selection unchanged.
            cboPersonalLoansPP.SelectedIndex = 0
        End If


        ' Each block below repeats the same six-way mapping for one item. A change to the period
        ' names or combo order has to be made in every block.
        If finCreditCardsFormatPP = "Weekly" Then
            cboCreditCardsPP.SelectedIndex = 0
        ElseIf finCreditCardsFormatPP = "Fortnightly" Then
            cboCreditCardsPP.SelectedIndex = 1
        ElseIf finCreditCardsFormatPP = "Monthly" Then
            cboCreditCardsPP.SelectedIndex = 2
        ElseIf finCreditCardsFormatPP = "Quarterly" Then
            cboCreditCardsPP.SelectedIndex = 3
        ElseIf finCreditCardsFormatPP = "6 Monthly" Then
            cboCreditCardsPP.SelectedIndex = 4
        ElseIf finCreditCardsFormatPP = "Annually" Then
            cboCreditCardsPP.SelectedIndex = 5
        ElseIf finCreditCardsFormatPP = "" Then
            cboCreditCardsPP.SelectedIndex = 0
        End If


        ' Bank fees use the same mapping. Its stored text is compared only as a whole string, so
        ' "monthly" or "Monthly " would match no branch unless the comparison settings treat them
        ' as equal.
        If finBankFeesAndChargesFormatPP = "Weekly" Then
            cboBankFeesAndChargesPP.SelectedIndex = 0
        ElseIf finBankFeesAndChargesFormatPP = "Fortnightly" Then
            cboBankFeesAndChargesPP.SelectedIndex = 1
        ElseIf finBankFeesAndChargesFormatPP = "Monthly" Then
            cboBankFeesAndChargesPP.SelectedIndex = 2
        ElseIf finBankFeesAndChargesFormatPP = "Quarterly" Then
            cboBankFeesAndChargesPP.SelectedIndex = 3
        ElseIf finBankFeesAndChargesFormatPP = "6 Monthly" Then
            cboBankFeesAndChargesPP.SelectedIndex = 4
        ElseIf finBankFeesAndChargesFormatPP = "Annually" Then
            cboBankFeesAndChargesPP.SelectedIndex = 5
        ElseIf finBankFeesAndChargesFormatPP = "" Then
            cboBankFeesAndChargesPP.SelectedIndex = 0
        End If

        ' The tax and insurance blocks for self and partner follow the same rules. Each reads its
        ' own variable, so a bad value for one item affects only its own combo.
        If finSelfTaxFormatPP = "Weekly" Then
            cboSelfTaxPP.SelectedIndex = 0
        ElseIf finSelfTaxFormatPP = "Fortnightly" Then
            cboSelfTaxPP.SelectedIndex = 1
        ElseIf finSelfTaxFormatPP = "Monthly" Then
            cboSelfTaxPP.SelectedIndex = 2
        ElseIf finSelfTaxFormatPP = "Quarterly" Then
            cboSelfTaxPP.SelectedIndex = 3
        ElseIf finSelfTaxFormatPP = "6 Monthly" Then
            cboSelfTaxPP.SelectedIndex = 4
        ElseIf finSelfTaxFormatPP = "Annually" Then
            cboSelfTaxPP.SelectedIndex = 5
        ElseIf finSelfTaxFormatPP = "" Then
            cboSelfTaxPP.SelectedIndex = 0
        End If


        If finSelfInsuranceFormatPP = "Weekly" Then
            cboSelfInsurancePP.SelectedIndex = 0
        ElseIf finSelfInsuranceFormatPP = "Fortnightly" Then
            cboSelfInsurancePP.SelectedIndex = 1
        ElseIf finSelfInsuranceFormatPP = "Monthly" Then
            cboSelfInsurancePP.SelectedIndex = 2
        ElseIf finSelfInsuranceFormatPP = "Quarterly" Then
            cboSelfInsurancePP.SelectedIndex = 3
        ElseIf finSelfInsuranceFormatPP = "6 Monthly" Then
            cboSelfInsurancePP.SelectedIndex = 4
        ElseIf finSelfInsuranceFormatPP = "Annually" Then
            cboSelfInsurancePP.SelectedIndex = 5
        ElseIf finSelfInsuranceFormatPP = "" Then
            cboSelfInsurancePP.SelectedIndex = 0
        End If

        If finPartnerTaxFormatPP = "Weekly" Then
            cboPartnerTaxPP.SelectedIndex = 0
        ElseIf finPartnerTaxFormatPP = "Fortnightly" Then
            cboPartnerTaxPP.SelectedIndex = 1
        ElseIf finPartnerTaxFormatPP = "Monthly" Then
            cboPartnerTaxPP.SelectedIndex = 2
        ElseIf finPartnerTaxFormatPP = "Quarterly" Then
            cboPartnerTaxPP.SelectedIndex = 3
        ElseIf finPartnerTaxFormatPP = "6 Monthly" Then
            cboPartnerTaxPP.SelectedIndex = 4
        ElseIf finPartnerTaxFormatPP = "Annually" Then
            cboPartnerTaxPP.SelectedIndex = 5
        ElseIf finPartnerTaxFormatPP = "" Then
            cboPartnerTaxPP.SelectedIndex = 0
        End If

        If finPartnerInsuranceFormatPP = "Weekly" Then
            cboPartnerInsurancePP.SelectedIndex = 0
        ElseIf finPartnerInsuranceFormatPP = "Fortnightly" Then
            cboPartnerInsurancePP.SelectedIndex = 1
        ElseIf finPartnerInsuranceFormatPP = "Monthly" Then
            cboPartnerInsurancePP.SelectedIndex = 2
        ElseIf finPartnerInsuranceFormatPP = "Quarterly" Then
            cboPartnerInsurancePP.SelectedIndex = 3
        ElseIf finPartnerInsuranceFormatPP = "6 Monthly" Then
            cboPartnerInsurancePP.SelectedIndex = 4
        ElseIf finPartnerInsuranceFormatPP = "Annually" Then
            cboPartnerInsurancePP.SelectedIndex = 5
        ElseIf finPartnerInsuranceFormatPP = "" Then
            cboPartnerInsurancePP.SelectedIndex = 0
        End If

        ' The two custom items keep their period text in separately named variables, but the
        ' mapping is the same. The name shown for each item has no effect on which period is
        ' selected.
        If finCustOnePPStr = "Weekly" Then
            cboFinanCustOnePP.SelectedIndex = 0
        ElseIf finCustOnePPStr = "Fortnightly" Then
            cboFinanCustOnePP.SelectedIndex = 1
        ElseIf finCustOnePPStr = "Monthly" Then
            cboFinanCustOnePP.SelectedIndex = 2
        ElseIf finCustOnePPStr = "Quarterly" Then
            cboFinanCustOnePP.SelectedIndex = 3
        ElseIf finCustOnePPStr = "6 Monthly" Then
            cboFinanCustOnePP.SelectedIndex = 4
        ElseIf finCustOnePPStr = "Annually" Then
            cboFinanCustOnePP.SelectedIndex = 5
        ElseIf finCustOnePPStr = "" Then
            cboFinanCustOnePP.SelectedIndex = 0
        End If

        ' This is the last combo block. A period that matches no branch here still lets the
        ' function go on to return True.
        If finCustTwoppStr = "Weekly" Then
            cboFinanCustTwoPP.SelectedIndex = 0
        ElseIf finCustTwoppStr = "Fortnightly" Then
            cboFinanCustTwoPP.SelectedIndex = 1
        ElseIf finCustTwoppStr = "Monthly" Then
            cboFinanCustTwoPP.SelectedIndex = 2
        ElseIf finCustTwoppStr = "Quarterly" Then
            cboFinanCustTwoPP.SelectedIndex = 3
        ElseIf finCustTwoppStr = "6 Monthly" Then
            cboFinanCustTwoPP.SelectedIndex = 4
        ElseIf finCustTwoppStr = "Annually" Then
            cboFinanCustTwoPP.SelectedIndex = 5
        ElseIf finCustTwoppStr = "" Then
            cboFinanCustTwoPP.SelectedIndex = 0
        End If

        ' Reached only when the Try finished without an exception, which includes the case where
        ' the Hashtable was empty.
        Return True

' Only the Catch reaches this label. Falling through to End Function without a Return yields
' False.
exitFinancialTab:
    End Function


End Class
