' Fills the "other expenses" tab of the budget form from saved data. PrepOtherTabForm gets a
' Hashtable from DataAccessLayer.populateOtherDataTab and reads a value, a pay period and a
' subtotal for each of five fixed categories and two custom ones. Amounts go into text boxes and
' subtotal labels in "#,###.00" form, and custom names and the capture date go in as text. After
' the Try block, each pay-period string picks an index in its combo box. On any exception it shows
' a message, sets otherDB and returns False; otherwise it returns True.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Function PrepOtherTabForm() As Boolean
        ' The raw values are held as Object so Format can take whatever type the hashtable stores.
        ' The pay-period strings are declared outside the Try so the combo mapping after End Try
        ' can read them. They stay Nothing if the hashtable is empty.
        Dim othOneName As String
        Dim ohtOneValue, ohtOnePayPeriod As Object
        Dim othOnePayPeriodString As String
        Dim othOneSub As Object

        Dim othTwoName As String
        Dim othTwoValue, othTwoPayPeriod As Object
        Dim othTwoPayPeriodString As String
        Dim othTwoSub As Object

        Dim othDate As Object

        Dim petCareValue, petCareSub As Object
        Dim PCpayPeriod As String
        Dim petCarePayPeriod As Object

        Dim subsAndNewValue, subsAndNewPayPeriod, subsAndNewSub As Object
        Dim subsPayPeriod As String

        Dim bookValue, bookPayPeriod, bookSub As Object
        Dim bookPayPeriodString As String

        Dim giftsValue, giftsPayPeriod, giftsSub As Object
        Dim giftsPayPeriodString As String

        Dim donateValue, donatePayPeriod, donateSub As Object
        Dim donatePayPeriodString As String

        ' A failure part-way through leaves the controls filled so far with their new text and the
        ' rest unchanged.
        Try
            'populates other
            Dim oth As DataAccessLayer.DataAccesslayer = New DataAccessLayer.DataAccesslayer
            Dim dsOthers As Hashtable

            ' If this returns Nothing, the Count check below throws, and the Catch handles it like
            ' a database error.
            dsOthers = oth.populateOtherDataTab

            ' A count of zero means no saved row, so the text boxes and labels keep their designer
            ' values. The pay-period strings remain Nothing, which the combo mapping treats as
            ' empty.
            If dsOthers.Count <> 0 Then
                'sets other tab
                petCareValue = dsOthers.Item("OtherExpensesPetCareValue")
                ' Hashtable.Item returns Nothing for a missing key, so a missing pay period
                ' converts to a Nothing string rather than throwing.
                petCarePayPeriod = dsOthers.Item("OtherExpensesPetCarePayPeriod")
                PCpayPeriod = CType(petCarePayPeriod, String)
                petCareSub = dsOthers.Item("OtherExpensesPetCareSubTotal")

                subsAndNewValue = dsOthers.Item("OtherExpensesSubscriptionAndNewspapersValue")
                subsAndNewPayPeriod = dsOthers.Item("OtherExpensesSubscriptionAndNewspapersPayPeriod")
                subsPayPeriod = CType(subsAndNewPayPeriod, String)
                subsAndNewSub = dsOthers.Item("OtherExpensesSubscriptionAndNewspapersSubTotal")

                bookValue = dsOthers.Item("OtherExpensesBooksValue")
                bookPayPeriod = dsOthers.Item("OtherExpensesBooksPayPeriod")

                bookPayPeriodString = CType(bookPayPeriod, String)
                bookSub = dsOthers.Item("OtherExpensesBooksSubTotal")

                giftsValue = dsOthers.Item("OtherExpensesGiftsValue")
                giftsPayPeriod = dsOthers.Item("OtherExpensesGiftsPayPeriod")
                giftsPayPeriodString = CType(giftsPayPeriod, String)
                giftsSub = dsOthers.Item("OtherExpensesGiftsSubTotal")

                donateValue = dsOthers.Item("OtherExpensesDonationsValue")
                donatePayPeriod = dsOthers.Item("OtherExpensesDonationsPayPeriod")
                donatePayPeriodString = CType(donatePayPeriod, String)
                donateSub = dsOthers.Item("OtherExpensesDonationsSubTotal")


                ' The custom category names go straight into the name text boxes, so a missing key
                ' gives an empty box.
                othOneName = CType(dsOthers.Item("OtherExpensesCustCatOneName"), String)
                ohtOneValue = dsOthers.Item("OtherExpensesCustCatOneValue")
                ohtOnePayPeriod = dsOthers.Item("OtherExpensesCustCatOnePayPeriod")
                othOnePayPeriodString = CType(ohtOnePayPeriod, String)
                othOneSub = dsOthers.Item("OtherExpensesCustCatOneSubTotal")

                othTwoName = CType(dsOthers.Item("OtherExpensesCustCatTwoName"), String)
                othTwoValue = dsOthers.Item("OtherExpensesCustCatTwoValue")
                othTwoPayPeriod = dsOthers.Item("OtherExpensesCustCatTwoPayPeriod")
                othTwoPayPeriodString = CType(othTwoPayPeriod, String)
                othTwoSub = dsOthers.Item("OtherExpensesCustCatTwoSubTotal")

                othDate = dsOthers.Item("OtherExpensesDate")

                txtOtherCustNameOne.Text = othOneName
                txtOtherCustNameTwo.Text = othTwoName

                ' With this pattern, 1234.5 shows as "1,234.50". Because # has no leading zero, 0
                ' shows as ".00" and 0.5 as ".50".
                txtPetCareValue.Text = (Format(petCareValue, "#,###.00"))
                txtSubscriptionsValue.Text = (Format(subsAndNewValue, "#,###.00"))
                txtBooksValue.Text = (Format(bookValue, "#,###.00"))
                txtGiftsValue.Text = (Format(giftsValue, "#,###.00"))
                txtDonationsValue.Text = (Format(donateValue, "#,###.00"))
                txtOtherCustOneValue.Text = (Format(ohtOneValue, "#,###.00"))
                txtOtherCustTwoValue.Text = (Format(othTwoValue, "#,###.00"))

                ' The subtotals come from storage as they are. Nothing here recomputes them from
                ' the value and pay period.
                lblPetCareSub.Text = (Format(petCareSub, "#,###.00"))
                lblSubscriptionsSub.Text = (Format(subsAndNewSub, "#,###.00"))
                lblBooksSub.Text = (Format(bookSub, "#,###.00"))
                lblGiftsSub.Text = (Format(giftsSub, "#,###.00"))
                lblDonationsSub.Text = (Format(donateSub, "#,###.00"))
                lblOtherCustOneSub.Text = (Format(othOneSub, "#,###.00"))
                lblOtherCustTwoSub.Text = (Format(othTwoSub, "#,###.00"))
                ' The date is turned into text with CType, so its layout follows the current
                ' culture's default date-to-string conversion.
                lblOtherCaptureDate.Text = "Last capture date " & CType(othDate, String) & ""


            End If

        Catch ex As Exception
            MsgBox("An error has occurred while trying to load the data for the other tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            ' Records the load failure in the form-level field otherDB so other form code can
            ' react to it.
            otherDB = True
            ' Exit Function in a Boolean function returns False. The combo mapping below is
            ' skipped, so the combos keep whatever selection they had.
            Exit Function

        End Try
        ' The index order assumes each combo lists Weekly, Fortnightly, Monthly, Quarterly, 6
        ' Monthly and Annually at indexes 0 to 5. Matching is on exact text. A Nothing string
        ' compares equal to "" in Visual Basic, so no saved period falls to index 0 (Weekly). A
        ' string that matches none of the branches leaves the selection unchanged.
        If PCpayPeriod = "Weekly" Then
            cmbPetCarePP.SelectedIndex = 0
        ElseIf PCpayPeriod = "Fortnightly" Then
            cmbPetCarePP.SelectedIndex = 1
        ElseIf PCpayPeriod = "Monthly" Then
            cmbPetCarePP.SelectedIndex = 2
        ElseIf PCpayPeriod = "Quarterly" Then
            cmbPetCarePP.SelectedIndex = 3
        ElseIf PCpayPeriod = "6 Monthly" Then
            cmbPetCarePP.SelectedIndex = 4
        ElseIf PCpayPeriod = "Annually" Then
            cmbPetCarePP.SelectedIndex = 5
        ElseIf PCpayPeriod = "" Then
            cmbPetCarePP.SelectedIndex = 0
        End If

        'sets the subscriptions value
        If subsPayPeriod = "Weekly" Then
            cmbSubscriptionsPP.SelectedIndex = 0
        ElseIf subsPayPeriod = "Fortnightly" Then
            cmbSubscriptionsPP.SelectedIndex = 1
        ElseIf subsPayPeriod = "Monthly" Then
            cmbSubscriptionsPP.SelectedIndex = 2
        ElseIf subsPayPeriod = "Quarterly" Then
            cmbSubscriptionsPP.SelectedIndex = 3
        ElseIf subsPayPeriod = "6 Monthly" Then
            cmbSubscriptionsPP.SelectedIndex = 4
        ElseIf subsPayPeriod = "Annually" Then
            cmbSubscriptionsPP.SelectedIndex = 5
        ElseIf subsPayPeriod = "" Then
            cmbSubscriptionsPP.SelectedIndex = 0
        End If

        'sets the books value
        If bookPayPeriodString = "Weekly" Then
            cmbBooksPP.SelectedIndex = 0
        ElseIf bookPayPeriodString = "Fortnightly" Then
            cmbBooksPP.SelectedIndex = 1
        ElseIf bookPayPeriodString = "Monthly" Then
            cmbBooksPP.SelectedIndex = 2
        ElseIf bookPayPeriodString = "Quarterly" Then
            cmbBooksPP.SelectedIndex = 3
        ElseIf bookPayPeriodString = "6 Monthly" Then
            cmbBooksPP.SelectedIndex = 4
        ElseIf bookPayPeriodString = "Annually" Then
            cmbBooksPP.SelectedIndex = 5
        ElseIf bookPayPeriodString = "" Then
            cmbBooksPP.SelectedIndex = 0
        End If

        'sets the gifts
        If giftsPayPeriodString = "Weekly" Then
            cmbGiftsPP.SelectedIndex = 0
        ElseIf giftsPayPeriodString = "Fortnightly" Then
            cmbGiftsPP.SelectedIndex = 1
        ElseIf giftsPayPeriodString = "Monthly" Then
            cmbGiftsPP.SelectedIndex = 2
        ElseIf giftsPayPeriodString = "Quarterly" Then
            cmbGiftsPP.SelectedIndex = 3
        ElseIf giftsPayPeriodString = "6 Monthly" Then
            cmbGiftsPP.SelectedIndex = 4
        ElseIf giftsPayPeriodString = "Annually" Then
            cmbGiftsPP.SelectedIndex = 5
        ElseIf giftsPayPeriodString = "" Then
            cmbGiftsPP.SelectedIndex = 0
        End If

        'sets the donations
        If donatePayPeriodString = "Weekly" Then
            cmbDonationsPP.SelectedIndex = 0
        ElseIf donatePayPeriodString = "Fortnightly" Then
            cmbDonationsPP.SelectedIndex = 1
        ElseIf donatePayPeriodString = "Monthly" Then
            cmbDonationsPP.SelectedIndex = 2
        ElseIf donatePayPeriodString = "Quarterly" Then
            cmbDonationsPP.SelectedIndex = 3
        ElseIf donatePayPeriodString = "6 Monthly" Then
            cmbDonationsPP.SelectedIndex = 4
        ElseIf donatePayPeriodString = "Annually" Then
            cmbDonationsPP.SelectedIndex = 5
        ElseIf donatePayPeriodString = "" Then
            cmbDonationsPP.SelectedIndex = 0
        End If

        'sets other one custom
        If othOnePayPeriodString = "Weekly" Then
            cmbOtherCustOnePP.SelectedIndex = 0
        ElseIf othOnePayPeriodString = "Fortnightly" Then
            cmbOtherCustOnePP.SelectedIndex = 1
        ElseIf othOnePayPeriodString = "Monthly" Then
            cmbOtherCustOnePP.SelectedIndex = 2
        ElseIf othOnePayPeriodString = "Quarterly" Then
            cmbOtherCustOnePP.SelectedIndex = 3
        ElseIf othOnePayPeriodString = "6 Monthly" Then
            cmbOtherCustOnePP.SelectedIndex = 4
        ElseIf othOnePayPeriodString = "Annually" Then
            cmbOtherCustOnePP.SelectedIndex = 5
        ElseIf othOnePayPeriodString = "" Then
            cmbOtherCustOnePP.SelectedIndex = 0
        End If

        'sets other two custom
        If othTwoPayPeriodString = "Weekly" Then
            cmbOtherCustTwoPP.SelectedIndex = 0
        ElseIf othTwoPayPeriodString = "Fortnightly" Then
            cmbOtherCustTwoPP.SelectedIndex = 1
        ElseIf othTwoPayPeriodString = "Monthly" Then
            cmbOtherCustTwoPP.SelectedIndex = 2
        ElseIf othTwoPayPeriodString = "Quarterly" Then
            cmbOtherCustTwoPP.SelectedIndex = 3
        ElseIf othTwoPayPeriodString = "6 Monthly" Then
            cmbOtherCustTwoPP.SelectedIndex = 4
        ElseIf othTwoPayPeriodString = "Annually" Then
            cmbOtherCustTwoPP.SelectedIndex = 5
        ElseIf othTwoPayPeriodString = "" Then
            cmbOtherCustTwoPP.SelectedIndex = 0
        End If
        ' This is reached only when no exception occurred, including the empty-hashtable case
        ' where only the combos were set.
        Return True

    End Function


End Class
