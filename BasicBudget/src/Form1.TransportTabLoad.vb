Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Constants"
#End Region

#Region "Storing financial info to dbase"
    ''' <summary>
    ''' Fills the transport tab from the saved figures. It reports failure by setting carDB and
    ''' showing a message box.
    ''' </summary>
    Public Function PrepCarTabForm() As Boolean

        ' These are declared outside the Try so the combo selection below can still read them. If
        ' the saved data is empty, they stay Nothing.
        Dim AssPayPeriod As String
        Dim RegPayPeriod As String
        Dim InsPayPeriod As String
        Dim MaintPayPeriod As String
        Dim PetOilPayPeriod As String
        Dim RepayPayPeriods As String
        Dim PubTranPayPeriod As String
        Dim CustCatOnePayPeriod As String
        Dim CustCatTwoPayPeriod As String
        ' Inside the Try, every read from the table happens before any control is changed. A
        ' failure while reading therefore leaves the whole tab as it was, but a failure once the
        ' control assignments have started can leave some fields updated and others not.
        Try

            ' These hold the raw table values as Object because a Hashtable returns Object, and
            ' they go straight to Format or CStr, so the stored type decides how each one prints.
            ' Each category has a value, a pay period and a subtotal, and the two custom
            ' categories also have a name.
            Dim carTransportAssociationsSubTotal As Object
            Dim CarTransportAssociationsPayPeriod As Object
            Dim CarTransportAssociationsValue As Object
            Dim CarTransportCustCatOneName As Object
            Dim CarTransportCustCatOneSubTotal As Object
            Dim CarTransportCustCatOneValue As Object
            Dim CarTransportCustCatOnePayPeriod As Object
            Dim CarTransportCustCatTwoName As Object
            Dim CarTransportCustCatTwoSubTotal As Object
            Dim CarTransportCustCatTwoValue As Object
            Dim CarTransportCustCatTwoPayPeriod As Object
            Dim carTransportInsuranceSubTotal As Object
            Dim CarTransportInsurancePayPeriod As Object
            Dim carInsurancevalue As Object
            Dim carTransportMaintenanceSubTotal As Object
            Dim CarTransportMaintenancePayPeriod As Object
            Dim CarTransportMaintenanceValue As Object
            Dim carTransportPetrolAndOilSubTotal As Object
            Dim CarTransportPetrolAndOilPayPeriod As Object
            Dim carTransportPetrolAndOilValue As Object
            Dim CarTransportPublicSubTotal As Object
            Dim CarTransportPublicPayPeriod As Object
            Dim carTransportPublicValue As Object
            Dim carTransportRegistrationSubTotal As Object
            Dim CarTransportRegistrationPayPeriod As Object
            Dim carTransportRegistrationValue As Object
            Dim carTransportRepaymentsSubTotal As Object
            Dim carTransportRepaymentsPayPeriods As Object
            Dim CarTransportRepaymentsValue As Object
            Dim carTransportDate As Object
            ' A new data-access object is made on each call. The keys read below must match the
            ' ones populateCarDataTab puts in its table exactly; with a table built on the default
            ' comparer, String keys are matched case-sensitively.
            Dim DA As New DataAccessLayer.DataAccesslayer
            Dim hashtable As Hashtable
            ' If the data layer throws, or returns Nothing so that Count fails, control goes to
            ' the Catch.
            hashtable = (DA.populateCarDataTab)
            ' No saved data: the fields keep their current text. The pay periods stay Nothing, and
            ' Nothing equals "" in VB, so every combo below is set to Weekly.
            If hashtable.Count = 0 Then
                ' Exit Try jumps past End Try to the combo blocks and then to Return True. An
                ' empty store therefore counts as a successful load, and carDB is left untouched.
                Exit Try
            End If

            ' Fields are read in groups of value, pay period and subtotal. The order of the reads
            ' matters only in that the first CStr to fail stops every read after it.
            carTransportAssociationsSubTotal = hashtable("TransportAssociationsSubTotal")
            ' This key breaks the naming pattern of the others, but it is used exactly as written.
            ' A key missing from a Hashtable gives Nothing, not an error.
            CarTransportAssociationsPayPeriod = hashtable("TransportpPAssociations")
            ' The periods are converted inside the Try, so a stored value CStr cannot convert,
            ' such as DBNull, goes to the Catch.
            AssPayPeriod = CStr(CarTransportAssociationsPayPeriod)
            CarTransportAssociationsValue = hashtable("TransportAssociationsValue")

            carTransportRegistrationValue = hashtable("TransportRegistrationValue")
            CarTransportRegistrationPayPeriod = hashtable("TransportRegistrationPayPeriod")
            ' CStr also turns a stored number or date into text, so any period that converts
            ' reaches the comparisons below, but only as its exact text.
            RegPayPeriod = CStr(CarTransportRegistrationPayPeriod)
            carTransportRegistrationSubTotal = hashtable("TransportRegistrationSubTotal")

            carInsurancevalue = hashtable("TransportInsuranceValue")
            CarTransportInsurancePayPeriod = hashtable("TransportInsurancePayPeriod")
            InsPayPeriod = CStr(CarTransportInsurancePayPeriod)
            carTransportInsuranceSubTotal = hashtable("TransportInsuranceSubTotal")

            CarTransportMaintenanceValue = hashtable("TransportMaintenanceValue")
            CarTransportMaintenancePayPeriod = hashtable("TransportMaintenancePayPeriod")
            MaintPayPeriod = CStr(CarTransportMaintenancePayPeriod)
            carTransportMaintenanceSubTotal = hashtable("TransportMaintenanceSubTotal")

            carTransportPetrolAndOilValue = hashtable("TransportPetrolAndOilValue")
            CarTransportPetrolAndOilPayPeriod = hashtable("TransportPetrolAndOilPayPeriod")
            PetOilPayPeriod = CStr(CarTransportPetrolAndOilPayPeriod)
            carTransportPetrolAndOilSubTotal = hashtable("TransportPetrolAndOilSubTotal")

            CarTransportRepaymentsValue = hashtable("TransportRepaymentsValue")
            ' This key ends in PayPeriods, plural, unlike the other period keys, and is looked up
            ' exactly as written.
            carTransportRepaymentsPayPeriods = hashtable("TransportRepaymentsPayPeriods")
            RepayPayPeriods = CStr(carTransportRepaymentsPayPeriods)
            carTransportRepaymentsSubTotal = hashtable("TransportRepaymentsSubTotal")

            carTransportPublicValue = hashtable("TransportPublicValue")
            CarTransportPublicPayPeriod = hashtable("TransportPublicPayPeriod")
            PubTranPayPeriod = CStr(CarTransportPublicPayPeriod)
            CarTransportPublicSubTotal = hashtable("TransportPublicSubTotal")

            ' The two custom categories carry a name key as well as the usual value, period and
            ' subtotal keys.
            CarTransportCustCatOneName = hashtable("TransportCustCatOneName")
            CarTransportCustCatOneValue = hashtable("TransportCustCatOneValue")
            CarTransportCustCatOnePayPeriod = hashtable("TransportCustCatOnePayPeriod")
            CustCatOnePayPeriod = CStr(CarTransportCustCatOnePayPeriod)
            CarTransportCustCatOneSubTotal = hashtable("TransportCustCatOneSubTotal")

            CarTransportCustCatTwoName = hashtable("TransportCustCatTwoName")
            CarTransportCustCatTwoValue = hashtable("TransportCustCatTwoValue")
            CarTransportCustCatTwoPayPeriod = hashtable("TransportCustCatTwoPayPeriod")
            CustCatTwoPayPeriod = CStr(CarTransportCustCatTwoPayPeriod)
            CarTransportCustCatTwoSubTotal = hashtable("TransportCustCatTwoSubTotal")

            ' The last-saved date is only shown as text in a label and takes no part in any
            ' figure.
            carTransportDate = hashtable("TransportDate")


            ' "#,###.00" groups thousands and always shows two decimals, for example 1234.5 gives
            ' "1,234.50". Zero gives ".00" because # never forces a leading digit.
            Me.txtRegistrationValue.Text = Format(carTransportRegistrationValue, "#,###.00")
            ' The subtotal label shows the stored subtotal as it is. Nothing here recomputes it
            ' from the value and the pay period, so the label agrees with the value box only if
            ' the store kept them in step.
            Me.lblRegistrationSubTotal.Text = Format(carTransportRegistrationSubTotal, "#,###.00")

            Me.txtInsurancesValue.Text = Format(carInsurancevalue, "#,###.00")
            Me.lblInsurancesSubTotal.Text = Format(carTransportInsuranceSubTotal, "#,###.00")

            Me.txtAssociationsValue.Text = Format(CarTransportAssociationsValue, "#,###.00")
            Me.lblAssociationsSubTotal.Text = Format(carTransportAssociationsSubTotal, "#,###.00")

            Me.txtMaintenanceValue.Text = Format(CarTransportMaintenanceValue, "#,###.00")
            Me.lblMaintenanceSubTotal.Text = Format(carTransportMaintenanceSubTotal, "#,###.00")

            Me.txtPetrolOilValue.Text = Format(carTransportPetrolAndOilValue, "#,###.00")
            Me.lblPetrolOilSubTotal.Text = Format(carTransportPetrolAndOilSubTotal, "#,###.00")

            Me.txtRepaymentsValue.Text = Format(CarTransportRepaymentsValue, "#,###.00")
            Me.lblRepaymentsSubTotal.Text = Format(carTransportRepaymentsSubTotal, "#,###.00")

            Me.txtPublicTransportValue.Text = Format(carTransportPublicValue, "#,###.00")
            Me.lblPublicTransportSubTotal.Text = Format(CarTransportPublicSubTotal, "#,###.00")

            ' CStr is used here instead of Format because these are free-text category names.
            Me.txtTransportCatOneName.Text = CStr(CarTransportCustCatOneName)
            Me.txtTransportCatOneValue.Text = Format(CarTransportCustCatOneValue, "#,###.00")
            Me.lblTransportCatOneSubTotal.Text = Format(CarTransportCustCatOneSubTotal, "#,###.00")

            ' An absent name key gives CStr(Nothing), which is Nothing, and assigning Nothing to a
            ' TextBox's Text leaves the box empty.
            Me.txtTransportCatTwoName.Text = CStr(CarTransportCustCatTwoName)
            Me.txtTransportCatTwoValue.Text = Format(CarTransportCustCatTwoValue, "#,###.00")
            Me.lblTransportCatTwoSubTotal.Text = Format(CarTransportCustCatTwoSubTotal, "#,###.00")

            ' CStr on a date value uses the current culture's date format.
            Me.lblTransportLastSavedDate.Text = "Last capture date " & CStr(carTransportDate) & ""
        Catch ex As Exception
            ' MsgBox is modal, so carDB is set only after the user closes the box.
            MsgBox("An error has occurred while trying to load the data for the transportation tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            ' This is the only place the method touches carDB, and it only ever sets it to True;
            ' nothing here sets it back after a later successful load. The Exit Function that
            ' follows returns False, the default of the Boolean result, since no return value was
            ' set.
            carDB = True
            ' Leaving here skips the combo selection below, so after a failed load every combo
            ' keeps its previous choice.
            Exit Function
        End Try


        ' Each index assumes the combo lists Weekly, Fortnightly, Monthly, Quarterly, 6 Monthly,
        ' Annually in that order. Reordering the items changes which period is shown. A text
        ' matching none of these leaves the current selection as it is.
        If RegPayPeriod = "Weekly" Then
            ' For example, a stored "Quarterly" fails the first three tests and selects index 3.
            ' Setting SelectedIndex raises the combo's SelectedIndexChanged event, so any handler
            ' on it runs during the load. An index past the combo's last item throws here, outside
            ' the Try, where this method catches nothing.
            Me.cboRegistrationPP.SelectedIndex = 0
        ElseIf RegPayPeriod = "Fortnightly" Then
            Me.cboRegistrationPP.SelectedIndex = 1
        ElseIf RegPayPeriod = "Monthly" Then
            Me.cboRegistrationPP.SelectedIndex = 2
        ElseIf RegPayPeriod = "Quarterly" Then
            Me.cboRegistrationPP.SelectedIndex = 3
        ElseIf RegPayPeriod = "6 Monthly" Then
            Me.cboRegistrationPP.SelectedIndex = 4
        ElseIf RegPayPeriod = "Annually" Then
            Me.cboRegistrationPP.SelectedIndex = 5
        ElseIf RegPayPeriod = "" Then
            ' This branch also catches a key missing from a non-empty table, because CStr passes
            ' the resulting Nothing through unchanged and so Weekly is selected.
            Me.cboRegistrationPP.SelectedIndex = 0
        End If

        ' This uses the same text-to-index mapping as registration. The same holds for every block
        ' below.
        If InsPayPeriod = "Weekly" Then
            ' The blocks are independent: a period that matches no branch leaves only its own
            ' combo unchanged and does not affect the others.
            Me.cboInsurancesPP.SelectedIndex = 0
        ElseIf InsPayPeriod = "Fortnightly" Then
            Me.cboInsurancesPP.SelectedIndex = 1
        ElseIf InsPayPeriod = "Monthly" Then
            Me.cboInsurancesPP.SelectedIndex = 2
        ElseIf InsPayPeriod = "Quarterly" Then
            Me.cboInsurancesPP.SelectedIndex = 3
        ElseIf InsPayPeriod = "6 Monthly" Then
            Me.cboInsurancesPP.SelectedIndex = 4
        ElseIf InsPayPeriod = "Annually" Then
            Me.cboInsurancesPP.SelectedIndex = 5
        ElseIf InsPayPeriod = "" Then
            Me.cboInsurancesPP.SelectedIndex = 0
        End If

        ' The associations period came from the irregular TransportpPAssociations key, so a Weekly
        ' selection here can also mean that key is absent from the table, not only that an empty
        ' value was stored.
        If AssPayPeriod = "Weekly" Then
            Me.cboAssociationsPP.SelectedIndex = 0
        ElseIf AssPayPeriod = "Fortnightly" Then
            Me.cboAssociationsPP.SelectedIndex = 1
        ElseIf AssPayPeriod = "Monthly" Then
            Me.cboAssociationsPP.SelectedIndex = 2
        ElseIf AssPayPeriod = "Quarterly" Then
            Me.cboAssociationsPP.SelectedIndex = 3
        ElseIf AssPayPeriod = "6 Monthly" Then
            Me.cboAssociationsPP.SelectedIndex = 4
        ElseIf AssPayPeriod = "Annually" Then
            Me.cboAssociationsPP.SelectedIndex = 5
        ElseIf AssPayPeriod = "" Then
            Me.cboAssociationsPP.SelectedIndex = 0
        End If

        If MaintPayPeriod = "Weekly" Then
            Me.cboMaintenancePP.SelectedIndex = 0
        ElseIf MaintPayPeriod = "Fortnightly" Then
            Me.cboMaintenancePP.SelectedIndex = 1
        ElseIf MaintPayPeriod = "Monthly" Then
            Me.cboMaintenancePP.SelectedIndex = 2
        ElseIf MaintPayPeriod = "Quarterly" Then
            Me.cboMaintenancePP.SelectedIndex = 3
        ElseIf MaintPayPeriod = "6 Monthly" Then
            Me.cboMaintenancePP.SelectedIndex = 4
        ElseIf MaintPayPeriod = "Annually" Then
            Me.cboMaintenancePP.SelectedIndex = 5
        ElseIf MaintPayPeriod = "" Then
            Me.cboMaintenancePP.SelectedIndex = 0
        End If

        If PetOilPayPeriod = "Weekly" Then
            Me.cboPetrolOilPP.SelectedIndex = 0
        ElseIf PetOilPayPeriod = "Fortnightly" Then
            Me.cboPetrolOilPP.SelectedIndex = 1
        ElseIf PetOilPayPeriod = "Monthly" Then
            Me.cboPetrolOilPP.SelectedIndex = 2
        ElseIf PetOilPayPeriod = "Quarterly" Then
            Me.cboPetrolOilPP.SelectedIndex = 3
        ElseIf PetOilPayPeriod = "6 Monthly" Then
            Me.cboPetrolOilPP.SelectedIndex = 4
        ElseIf PetOilPayPeriod = "Annually" Then
            Me.cboPetrolOilPP.SelectedIndex = 5
        ElseIf PetOilPayPeriod = "" Then
            Me.cboPetrolOilPP.SelectedIndex = 0
        End If

        If RepayPayPeriods = "Weekly" Then
            Me.cboRepaymentsPP.SelectedIndex = 0
        ElseIf RepayPayPeriods = "Fortnightly" Then
            Me.cboRepaymentsPP.SelectedIndex = 1
        ElseIf RepayPayPeriods = "Monthly" Then
            Me.cboRepaymentsPP.SelectedIndex = 2
        ElseIf RepayPayPeriods = "Quarterly" Then
            Me.cboRepaymentsPP.SelectedIndex = 3
        ElseIf RepayPayPeriods = "6 Monthly" Then
            Me.cboRepaymentsPP.SelectedIndex = 4
        ElseIf RepayPayPeriods = "Annually" Then
            Me.cboRepaymentsPP.SelectedIndex = 5
        ElseIf RepayPayPeriods = "" Then
            Me.cboRepaymentsPP.SelectedIndex = 0
        End If

        If PubTranPayPeriod = "Weekly" Then
            Me.cboPublicTransportPP.SelectedIndex = 0
        ElseIf PubTranPayPeriod = "Fortnightly" Then
            Me.cboPublicTransportPP.SelectedIndex = 1
        ElseIf PubTranPayPeriod = "Monthly" Then
            Me.cboPublicTransportPP.SelectedIndex = 2
        ElseIf PubTranPayPeriod = "Quarterly" Then
            Me.cboPublicTransportPP.SelectedIndex = 3
        ElseIf PubTranPayPeriod = "6 Monthly" Then
            Me.cboPublicTransportPP.SelectedIndex = 4
        ElseIf PubTranPayPeriod = "Annually" Then
            Me.cboPublicTransportPP.SelectedIndex = 5
        ElseIf PubTranPayPeriod = "" Then
            Me.cboPublicTransportPP.SelectedIndex = 0
        End If

        ' The custom categories get their period set even when their name is empty; the name is
        ' not consulted here.
        If CustCatOnePayPeriod = "Weekly" Then
            Me.cboTransportCatOnePP.SelectedIndex = 0
        ElseIf CustCatOnePayPeriod = "Fortnightly" Then
            Me.cboTransportCatOnePP.SelectedIndex = 1
        ElseIf CustCatOnePayPeriod = "Monthly" Then
            Me.cboTransportCatOnePP.SelectedIndex = 2
        ElseIf CustCatOnePayPeriod = "Quarterly" Then
            Me.cboTransportCatOnePP.SelectedIndex = 3
        ElseIf CustCatOnePayPeriod = "6 Monthly" Then
            Me.cboTransportCatOnePP.SelectedIndex = 4
        ElseIf CustCatOnePayPeriod = "Annually" Then
            Me.cboTransportCatOnePP.SelectedIndex = 5
        ElseIf CustCatOnePayPeriod = "" Then
            Me.cboTransportCatOnePP.SelectedIndex = 0
        End If

        ' The second custom category is the last combo set; nothing after this block touches the
        ' form.
        If CustCatTwoPayPeriod = "Weekly" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 0
        ElseIf CustCatTwoPayPeriod = "Fortnightly" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 1
        ElseIf CustCatTwoPayPeriod = "Monthly" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 2
        ElseIf CustCatTwoPayPeriod = "Quarterly" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 3
        ElseIf CustCatTwoPayPeriod = "6 Monthly" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 4
        ElseIf CustCatTwoPayPeriod = "Annually" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 5
        ElseIf CustCatTwoPayPeriod = "" Then
            Me.cboTransportCatTwoPP.SelectedIndex = 0
        End If
        ' This is reached after a successful read or an empty table, and the combo blocks above
        ' run in both cases.
        Return True

    End Function

#End Region

End Class
