' Loads the saved personal-expense figures into the personal tab of the form. PrepPersonalTabForm
' asks the data access layer for a Hashtable of named cells. It writes each self, partner and
' custom amount and subtotal into its text box and label with two decimals, and keeps each
' pay-period string in a local. Once the database step has succeeded, those strings become the
' selected indexes of the matching pay-period combo boxes. A failure while reading shows an error
' box, sets persDB and stops before any combo is touched.
Imports System.Math
Imports DataAccessLayer
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Global Variables"

    'Global Variables

#End Region

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True when the tab was filled, or when the data layer returned an empty table.
    ''' Returns False (the Boolean default, since Exit Function assigns nothing) when any exception
    ''' is raised inside the Try block. Nothing here computes a subtotal: the labels show whatever
    ''' subtotal values the data layer supplies.
    ''' </summary>
    Public Function PrepPersonalTabForm() As Boolean

        ' Declared outside the Try so the combo-selection code after End Try can read them. If the
        ' table is empty they stay Nothing, which VB's string = operator treats as equal to "".
        Dim ClothingShoesPartnerPayPeriod As String
        Dim ClothingShoesSelfPayPeriod As String
        Dim CustomOnePayPeriod As String
        Dim CustomTwoPayPeriod As String
        Dim HairCarePartnerPayPeriod As String
        Dim HairCareSelfPayPeriod As String
        Dim ToiletriesPartnerPayPeriod As String
        Dim ToiletriesSelfPayPeriod As String

        Try

            ' A new data access object is made on each call. populatePersonalDataTab supplies
            ' every key read below, and any exception it throws lands in the Catch.
            Dim BudgetDataAccess As New DataAccessLayer.DataAccesslayer
            'call method in data layer to return hashtable of all relevant cells for the current page
            Dim hashedData As Hashtable = BudgetDataAccess.populatePersonalDataTab()

            ' An empty table skips all text box and label updates, leaving earlier contents in
            ' place. Control still reaches the combo code, where every pay period is Nothing, so
            ' each combo is set to index 0 (Weekly).
            If hashedData.Count <> 0 Then
                'Clothing and shoes
                Dim ClothingShoeSelfValueTmp As Object = hashedData.Item("PersonalClothingAndShoesSelfValue")

                'Set to name of cbo on frmMain -> C5
                Dim ClothingShoePayPeriodTmp As Object = hashedData.Item("PersonalClothingAndShoesSelfPayPeriod")
                ' Hashtable.Item returns Nothing for an absent key, and lookups are case-sensitive
                ' with the default comparer. A misspelt key here raises no error; it just gives an
                ' empty value further on.
                Dim ClothingShoesSelfSubTotalTmp As Object = hashedData.Item("PersonalClothingAndShoesSelfSubTotal")

                Dim ClothingShoePartnerValueTmp As Object = hashedData.Item("PersonalClothingAndShoesPartnerValue")
                Dim ClothingShoesPartnerPayPeriodTmp As Object = hashedData.Item("PersonalClothingAndShoesPartnerPayPeriod")
                Dim ClothingShoesPartnerSubTotalTmp As Object = hashedData.Item("PersonalClothingAndShoesPartnerSubTotal")

                'Hair care
                Dim HairSelfValueTmp As Object = hashedData.Item("PersonalHairCareSelfValue")
                'Set to name of cbo on frmMain -> C16
                Dim HairPayPeriodTmp As Object = hashedData.Item("PersonalHairCareSelfPayPeriod")
                Dim HairSelfSubTotalTmp As Object = hashedData.Item("PersonalHairCareSelfSubTotal")

                Dim HairPartnerValueTmp As Object = hashedData.Item("PersonalHairCarePartnerValue")
                Dim HairPartnerPayPeriodTmp As Object = hashedData.Item("PersonalHairCarePartnerPayPeriod")
                Dim HairPartnerSubTotalTmp As Object = hashedData.Item("PersonalHairCarePartnerSubTotal")

                'Toiletries
                Dim SelfToiletriesValueTmp As Object = hashedData.Item("PersonalToiletriesSelfValue")
                'Set to name of cbo on frmMain -> C27
                Dim ToiletriesPayPeriodTmp As Object = hashedData.Item("PersonalToiletriesSelfPayPeriod")
                Dim SelfToiletriesSubTotalTmp As Object = hashedData.Item("PersonalToiletriesSelfSubTotal")

                Dim PartnerToiletriesValueTmp As Object = hashedData.Item("PersonalToiletriesPartnerValue")
                Dim PartnerToiletriesPayPeriodTmp As Object = hashedData.Item("PersonalToiletriesPartnerPayPeriod")
                Dim PartnerToiletriesSubTotalTmp As Object = hashedData.Item("PersonalToiletriesPartnerSubTotal")


                'Custom 1 
                'Set to name of cbo on frmMain -> cptF2,ValueF2,cptefq1
                Dim OneCustomNameTmp As Object = hashedData.Item("PersonalCustCatOneName")
                Dim OneCustomValueTmp As Object = hashedData.Item("PersonalCustCatOneValue")
                Dim OneCustomPayPeriodTmp As Object = hashedData.Item("PersonalCustCatOnePayPeriod")
                Dim OneCustomSubTotalTmp As Object = hashedData.Item("PersonalCustCatOneSubTotal")

                'Custom 2
                'Set to name of cbo on frmMain -> cptF6, ValueF6, cptefq2
                Dim TwoCustomNameTmp As Object = hashedData.Item("PersonalCustCatTwoName")
                Dim TwoCustomValueTmp As Object = hashedData.Item("PersonalCustCatTwoValue")
                Dim TwoCustomPayPeriodTmp As Object = hashedData.Item("PersonalCustCatTwoPayPeriod")
                Dim TwoCustomSubTotalTmp As Object = hashedData.Item("PersonalCustCatTwoSubTotal")

                'Global captured date
                Dim CapturedDateTmp As Object = hashedData.Item("PersonalDate")

                ' The "#,###.00" pattern adds thousands separators and always two decimals but no
                ' leading zero: a numeric 1234.5 shows as "1,234.50" and 0.5 as ".50".
                txtSelfClothingShoes.Text = Format(ClothingShoeSelfValueTmp, "#,###.00")
                lblSelfClothingShoes.Text = Format(ClothingShoesSelfSubTotalTmp, "#,###.00")
                ' The pay period is kept as text here and only mapped to a combo index after End
                ' Try, so an exception raised while setting SelectedIndex there is not caught by
                ' this handler.
                ClothingShoesSelfPayPeriod = CStr(ClothingShoePayPeriodTmp)

                txtSelfHairCare.Text = Format(HairSelfValueTmp, "#,###.00")
                lblSelfHairCar.Text = Format(HairSelfSubTotalTmp, "#,###.00")
                HairCareSelfPayPeriod = CStr(HairPayPeriodTmp)

                txtSelfToiletries.Text = Format(SelfToiletriesValueTmp, "#,###.00")
                lblSelfToiletrie.Text = Format(SelfToiletriesSubTotalTmp, "#,###.00")
                ToiletriesSelfPayPeriod = CStr(ToiletriesPayPeriodTmp)

                txtPartnerClothingShoes.Text = Format(ClothingShoePartnerValueTmp, "#,###.00")
                lblPartnerClothingShoe.Text = Format(ClothingShoesPartnerSubTotalTmp, "#,###.00")
                ClothingShoesPartnerPayPeriod = CStr(ClothingShoesPartnerPayPeriodTmp)

                txtPartnerHairCare.Text = Format(HairPartnerValueTmp, "#,###.00")
                lblPartnerHairCar.Text = Format(HairPartnerSubTotalTmp, "#,###.00")
                HairCarePartnerPayPeriod = CStr(HairPartnerPayPeriodTmp)

                txtPartnerToiletriesCosmetics.Text = Format(PartnerToiletriesValueTmp, "#,###.00")
                lblPartnerToiletriesCosmetic.Text = Format(PartnerToiletriesSubTotalTmp, "#,###.00")
                ToiletriesPartnerPayPeriod = CStr(PartnerToiletriesPayPeriodTmp)

                ' The two custom categories follow the same value, subtotal and pay-period pattern
                ' as the fixed ones, plus a user-chosen name handled below.
                txtCustomOneValuePers.Text = Format(OneCustomValueTmp, "#,###.00")
                lblCustomSubOnePers.Text = Format(OneCustomSubTotalTmp, "#,###.00")
                CustomOnePayPeriod = CStr(OneCustomPayPeriodTmp)

                txtCustomTwoValuePers.Text = Format(TwoCustomValueTmp, "#,###.00")
                lblCustomSubTwoPers.Text = Format(TwoCustomSubTotalTmp, "#,###.00")
                CustomTwoPayPeriod = CStr(TwoCustomPayPeriodTmp)

                ' A name that is empty, or missing from the table (CStr of Nothing compares equal
                ' to ""), is shown as the placeholder "No data" rather than a blank box.
                If CStr(OneCustomNameTmp) = "" Then
                    txtCustomNameOnePers.Text = "No data"
                Else
                    txtCustomNameOnePers.Text = CStr(OneCustomNameTmp)
                End If


                If CStr(TwoCustomNameTmp) = "" Then
                    txtCustomNameTwoPers.Text = "No data"
                Else
                    txtCustomNameTwoPers.Text = CStr(TwoCustomNameTmp)
                End If


                ' The date is shown as whatever text the data layer stored, without formatting. A
                ' missing date leaves the label reading just "Last capture date ".
                Dim CapturedDate As String = CStr(CapturedDateTmp)
                lblPersonalCaptureDte.Text = "Last capture date " & CapturedDate
            End If

        Catch ex As Exception

            ' Exit Function below returns False without touching any combo, so the caller can tell
            ' the load failed. Controls filled before the exception keep their new values.
            MsgBox("An error has occurred while trying to load the data for the personal tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            persDB = True
            Exit Function

        End Try

        'This code populates the combos for the self clothings and shoes in the form.
        If ClothingShoesSelfPayPeriod = "Weekly" Then
            ' Each combo's items must be in the order Weekly, Fortnightly, Monthly, Quarterly, 6
            ' Monthly, Annually for these indexes to select the stored period; for example
            ' "Quarterly" selects index 3.
            cboSelfClothingShoes.SelectedIndex = 0
        ElseIf ClothingShoesSelfPayPeriod = "Fortnightly" Then
            cboSelfClothingShoes.SelectedIndex = 1
        ElseIf ClothingShoesSelfPayPeriod = "Monthly" Then
            cboSelfClothingShoes.SelectedIndex = 2
        ElseIf ClothingShoesSelfPayPeriod = "Quarterly" Then
            cboSelfClothingShoes.SelectedIndex = 3
        ElseIf ClothingShoesSelfPayPeriod = "6 Monthly" Then
            cboSelfClothingShoes.SelectedIndex = 4
        ElseIf ClothingShoesSelfPayPeriod = "Annually" Then
            cboSelfClothingShoes.SelectedIndex = 5

        ElseIf ClothingShoesSelfPayPeriod = "" Then
            ' An empty or Nothing period falls back to index 0, Weekly. Any other text, such as
            ' "Yearly", matches no branch and leaves the combo's current selection unchanged.
            cboSelfClothingShoes.SelectedIndex = 0

        End If
        'This code populates the combos for the self hair care in the form.
        If HairCareSelfPayPeriod = "Weekly" Then
            ' Same six-way mapping for self hair care. The fixed indexes assume this combo already
            ' holds its six items, since setting SelectedIndex beyond the item count raises an
            ' exception that is not caught here.
            cboSelfHairCare.SelectedIndex = 0
        ElseIf HairCareSelfPayPeriod = "Fortnightly" Then
            cboSelfHairCare.SelectedIndex = 1
        ElseIf HairCareSelfPayPeriod = "Monthly" Then
            cboSelfHairCare.SelectedIndex = 2
        ElseIf HairCareSelfPayPeriod = "Quarterly" Then
            cboSelfHairCare.SelectedIndex = 3
        ElseIf HairCareSelfPayPeriod = "6 Monthly" Then
            cboSelfHairCare.SelectedIndex = 4
        ElseIf HairCareSelfPayPeriod = "Annually" Then
            cboSelfHairCare.SelectedIndex = 5

        ElseIf HairCareSelfPayPeriod = "" Then
            cboSelfHairCare.SelectedIndex = 0

        End If

        'This code populates the combos for the self toiletries and cosmetics  in the form.
        If ToiletriesSelfPayPeriod = "Weekly" Then
            cboSelfToiletries.SelectedIndex = 0
        ElseIf ToiletriesSelfPayPeriod = "Fortnightly" Then
            cboSelfToiletries.SelectedIndex = 1
        ElseIf ToiletriesSelfPayPeriod = "Monthly" Then
            cboSelfToiletries.SelectedIndex = 2
        ElseIf ToiletriesSelfPayPeriod = "Quarterly" Then
            cboSelfToiletries.SelectedIndex = 3
        ElseIf ToiletriesSelfPayPeriod = "6 Monthly" Then
            cboSelfToiletries.SelectedIndex = 4
        ElseIf ToiletriesSelfPayPeriod = "Annually" Then
            cboSelfToiletries.SelectedIndex = 5


        ElseIf ToiletriesSelfPayPeriod = "" Then
            cboSelfToiletries.SelectedIndex = 0

        End If

        'This code populates the combos for the partner clothings and shoes in the form.
        If ClothingShoesPartnerPayPeriod = "Weekly" Then
            ' Partner rows use their own pay-period strings, so self and partner can differ, e.g.
            ' self Monthly (index 2) with partner Annually (index 5).
            cboPartnerClothingShoes.SelectedIndex = 0
        ElseIf ClothingShoesPartnerPayPeriod = "Fortnightly" Then
            cboPartnerClothingShoes.SelectedIndex = 1
        ElseIf ClothingShoesPartnerPayPeriod = "Monthly" Then
            cboPartnerClothingShoes.SelectedIndex = 2
        ElseIf ClothingShoesPartnerPayPeriod = "Quarterly" Then
            cboPartnerClothingShoes.SelectedIndex = 3
        ElseIf ClothingShoesPartnerPayPeriod = "6 Monthly" Then
            cboPartnerClothingShoes.SelectedIndex = 4
        ElseIf ClothingShoesPartnerPayPeriod = "Annually" Then
            cboPartnerClothingShoes.SelectedIndex = 5


        ElseIf ClothingShoesPartnerPayPeriod = "" Then
            cboPartnerClothingShoes.SelectedIndex = 0

        End If
        'This code populates the combos for the partner hair care in the form.
        If HairCarePartnerPayPeriod = "Weekly" Then
            cboPartnerHairCare.SelectedIndex = 0
        ElseIf HairCarePartnerPayPeriod = "Fortnightly" Then
            cboPartnerHairCare.SelectedIndex = 1
        ElseIf HairCarePartnerPayPeriod = "Monthly" Then
            cboPartnerHairCare.SelectedIndex = 2
        ElseIf HairCarePartnerPayPeriod = "Quarterly" Then
            cboPartnerHairCare.SelectedIndex = 3
        ElseIf HairCarePartnerPayPeriod = "6 Monthly" Then
            cboPartnerHairCare.SelectedIndex = 4
        ElseIf HairCarePartnerPayPeriod = "Annually" Then
            cboPartnerHairCare.SelectedIndex = 5


        ElseIf HairCarePartnerPayPeriod = "" Then
            cboPartnerHairCare.SelectedIndex = 0

        End If
        'This code populates the combos for the partner toiletries and cosmetics  in the form.
        If ToiletriesPartnerPayPeriod = "Weekly" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 0
        ElseIf ToiletriesPartnerPayPeriod = "Fortnightly" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 1
        ElseIf ToiletriesPartnerPayPeriod = "Monthly" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 2
        ElseIf ToiletriesPartnerPayPeriod = "Quarterly" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 3
        ElseIf ToiletriesPartnerPayPeriod = "6 Monthly" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 4
        ElseIf ToiletriesPartnerPayPeriod = "Annually" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 5


        ElseIf ToiletriesPartnerPayPeriod = "" Then
            cboPartnerToiletriesCosmetics.SelectedIndex = 0

        End If

        'This code populates the combos for the custom one in the form.
        If CustomOnePayPeriod = "Weekly" Then
            ' The custom category combos use the same index order even though their category names
            ' are user-defined.
            cboCustomePPOnePers.SelectedIndex = 0
        ElseIf CustomOnePayPeriod = "Fortnightly" Then
            cboCustomePPOnePers.SelectedIndex = 1
        ElseIf CustomOnePayPeriod = "Monthly" Then
            cboCustomePPOnePers.SelectedIndex = 2
        ElseIf CustomOnePayPeriod = "Quarterly" Then
            cboCustomePPOnePers.SelectedIndex = 3
        ElseIf CustomOnePayPeriod = "6 Monthly" Then
            cboCustomePPOnePers.SelectedIndex = 4
        ElseIf CustomOnePayPeriod = "Annually" Then
            cboCustomePPOnePers.SelectedIndex = 5


        ElseIf CustomOnePayPeriod = "" Then
            cboCustomePPOnePers.SelectedIndex = 0

        End If

        'This code populates the combos for the custom two in the form.
        If CustomTwoPayPeriod = "Weekly" Then
            cboCustomePPTwoPers.SelectedIndex = 0
        ElseIf CustomTwoPayPeriod = "Fortnightly" Then
            cboCustomePPTwoPers.SelectedIndex = 1
        ElseIf CustomTwoPayPeriod = "Monthly" Then
            cboCustomePPTwoPers.SelectedIndex = 2
        ElseIf CustomTwoPayPeriod = "Quarterly" Then
            cboCustomePPTwoPers.SelectedIndex = 3
        ElseIf CustomTwoPayPeriod = "6 Monthly" Then
            cboCustomePPTwoPers.SelectedIndex = 4
        ElseIf CustomTwoPayPeriod = "Annually" Then
            cboCustomePPTwoPers.SelectedIndex = 5


        ElseIf CustomTwoPayPeriod = "" Then
            ' As in every block above, the empty case repeats the Weekly default, so a blank
            ' custom row still shows a period.
            cboCustomePPTwoPers.SelectedIndex = 0

        End If
        ' Reached both after a full load and after an empty table, so True means no exception was
        ' caught rather than that data was found.
        Return True
    End Function

End Class
