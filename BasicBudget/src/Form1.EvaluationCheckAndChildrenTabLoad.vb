' Disables saving and printing when the evaluation flag is set, and fills the children tab from a
' Hashtable returned by the data access layer. PrepChildTabForm reads seven expense categories,
' each with an amount, a pay period and a subtotal. It also reads names for two custom categories
' and a capture date. Amounts go to text boxes and labels with thousands separators and two
' decimals. Pay periods are held in locals declared outside the Try, so that after a successful
' load each can be turned into a combo box index. A load failure shows a message, sets childDB and
' returns False without touching the combos.
Option Strict On

Imports DataAccessLayer
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region


#Region " Form Specific Code "

    ''' <summary>
    ''' Acts only when evaluation is True and never re-enables anything, so when the flag is False
    ''' every control keeps whatever state it already had.
    ''' </summary>
    Sub CheckEvaluationVersion()

        If evaluation Then

            ' Every save button on the data tabs and the print button are disabled, so none of
            ' these buttons can save or print anything.
            Me.btnSaveEnterData.Enabled = False
            
            Me.btnChildrenSavedata.Enabled = False
            Me.btnSaveFoodData.Enabled = False
            Me.btnSaveHomeData.Enabled = False
            Me.btnSavePersonalData.Enabled = False
            Me.btnSaveIncomeData.Enabled = False
            Me.btnPrint.Enabled = False

            Me.lblHeader.Text = "Basic Budget - Evaluation version"

        End If

    End Sub

    ''' <summary>
    ''' Returns True after a load completes, including when the Hashtable is empty. It returns the
    ''' Boolean default False when the Try fails, because Exit Function leaves the result
    ''' unassigned.
    ''' </summary>
    Public Function PrepChildTabForm() As Boolean

        ' Declared outside the Try so the Select Case blocks after it can read them; when the
        ' Hashtable is empty they stay Nothing.
        Dim allowancesPayPeriod As String
        Dim carePayPeriod As String
        Dim custOnePayPeriod As String
        Dim custTwoPayPeriod As String
        Dim clothPayPeriod As String
        Dim educPayPeriod As String
        Dim sportsPayPeriod As String

        Try
            Dim allowancesPayPeriodValue, allowancesSubTotal, allowancesValue As Object
            Dim carePayPeriodValue, careSubTotal, careValue As Object
            Dim custOneName, custOnePayPeriodValue, custOneSubTotal, custOneValue As Object
            Dim custTwoName, custTwoPayPeriodValue, custTwoSubTotal, custTwoValue As Object
            Dim childDate As Object
            Dim clothPayPeriodValue, clothSubTotal, clothValue As Object
            Dim educPayPeriodValue, educSubTotal, educValue As Object
            Dim sportsPayPeriodValue, sportsSubTotal, sportsValue As Object

            ' Reading a key that is absent from a Hashtable yields Nothing rather than raising an
            ' error, so a missing entry shows up later as a blank or empty value instead of an
            ' exception here.
            Dim dal As New DataAccessLayer.DataAccesslayer
            Dim childData As Hashtable = dal.populateChildrenDataTab()

            ' An empty result leaves the text boxes and labels as they were. The pay period
            ' strings stay Nothing, which VB string comparison treats as equal to "", so every
            ' combo later falls to index 0.
            If childData.Count > 0 Then

                clothValue = childData("ClothValue")
                clothPayPeriodValue = childData("ClothPayPeriod")
                clothSubTotal = childData("ClothSubTotal")
                careValue = childData("CareValue")
                carePayPeriodValue = childData("CarePayPeriod")
                careSubTotal = childData("CareSubTotal")
                educValue = childData("EducValue")
                educPayPeriodValue = childData("EducPayPeriod")
                educSubTotal = childData("EducSubTotal")
                sportsValue = childData("SportsValue")
                sportsPayPeriodValue = childData("SportsPayPeriod")
                sportsSubTotal = childData("SportsSubTotal")
                allowancesValue = childData("AllowancesValue")
                allowancesPayPeriodValue = childData("AllowancesPayPeriod")
                allowancesSubTotal = childData("AllowancesSubTotal")
                custOneName = childData("ChildCustCatOneName")
                custOneValue = childData("ChildCustCatOneValue")
                custOnePayPeriodValue = childData("ChildCustCatOnePayPeriod")
                custOneSubTotal = childData("ChildCustCatOneSubTotal")
                custTwoName = childData("ChildCustCatTwoName")
                custTwoValue = childData("ChildCustCatTwoValue")
                custTwoPayPeriodValue = childData("ChildCustCatTwoPayPeriod")
                custTwoSubTotal = childData("ChildCustCatTwoSubTotal")
                childDate = childData("ChildDate")

                ' The "#,###.00" pattern gives thousands separators and exactly two decimals, so
                ' in a culture using comma and dot 1234.5 becomes "1,234.50". Because the integer
                ' part uses # rather than 0, 0.5 shows as ".50" and zero shows as ".00".
                Me.txtChildrenClothingValue.Text = Format(clothValue, "#,###.00")
                clothPayPeriod = CStr(clothPayPeriodValue)
                Me.lblSubTotalsClothing.Text = Format(clothSubTotal, "#,###.00")
                Me.txtChildrenChildCareValue.Text = Format(careValue, "#,###.00")
                carePayPeriod = CStr(carePayPeriodValue)
                Me.lblChildrenChildcareSubTotal.Text = Format(careSubTotal, "#,###.00")
                Me.txtChildrenEduFeeValue.Text = Format(educValue, "#,###.00")
                educPayPeriod = CStr(educPayPeriodValue)
                Me.lblChildrenEduFeeSubTotal.Text = Format(educSubTotal, "#,###.00")
                Me.txtChildrenSportValue.Text = Format(sportsValue, "#,###.00")
                sportsPayPeriod = CStr(sportsPayPeriodValue)
                Me.lblChildrenSportsSubTotal.Text = Format(sportsSubTotal, "#,###.00")
                Me.txtChildrenAllowancesValue.Text = Format(allowancesValue, "#,###.00")
                allowancesPayPeriod = CStr(allowancesPayPeriodValue)
                Me.lblChildrenAllowancesSubTotal.Text = Format(allowancesSubTotal, "#,###.00")
                ' Custom category names are shown as plain text, not formatted as numbers.
                Me.txtChildrenCustomOne.Text = CStr(custOneName)
                Me.txtChildrenCustomOneValue.Text = Format(custOneValue, "#,###.00")
                custOnePayPeriod = CStr(custOnePayPeriodValue)
                Me.lblChildrenCustomOneSubTotal.Text = Format(custOneSubTotal, "#,###.00")
                Me.txtChildrenCustomeTwo.Text = CStr(custTwoName)
                Me.txtChildrenCustomTwoValue.Text = Format(custTwoValue, "#,###.00")
                custTwoPayPeriod = CStr(custTwoPayPeriodValue)
                Me.lblChildrenCustomTwoSubTotal.Text = Format(custTwoSubTotal, "#,###.00")
                ' The capture date appears as whatever string CStr gives for the stored value,
                ' with no date pattern applied.
                Me.lblChildrenAnnualAllocation.Text = "Last capture date " & CStr(childDate) & ""

            End If

        Catch ex As Exception
            ' Any exception from the fetch or the conversions above lands here. The flag is set
            ' and the function exits before the combo boxes are reached, so they keep their
            ' previous selection.
            MsgBox("An error has occurred while trying to load the data for the children tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            childDB = True
            Exit Function
        End Try

        ' Each Select Case turns a stored period name into a combo index and relies on the combo
        ' listing Weekly, Fortnightly, Monthly, Quarterly, 6 Monthly and Annually in that order;
        ' "Quarterly", for example, selects index 3. A name matching no case leaves the selection
        ' unchanged, while an empty or Nothing value selects Weekly at index 0.
        Select Case clothPayPeriod
            Case "Weekly"
                Me.cboPPClothing.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboPPClothing.SelectedIndex = 1
            Case "Monthly"
                Me.cboPPClothing.SelectedIndex = 2
            Case "Quarterly"
                Me.cboPPClothing.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboPPClothing.SelectedIndex = 4
            Case "Annually"
                Me.cboPPClothing.SelectedIndex = 5
            Case ""
                Me.cboPPClothing.SelectedIndex = 0
        End Select

        Select Case carePayPeriod
            Case "Weekly"
                Me.cboPPChildCare.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboPPChildCare.SelectedIndex = 1
            Case "Monthly"
                Me.cboPPChildCare.SelectedIndex = 2
            Case "Quarterly"
                Me.cboPPChildCare.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboPPChildCare.SelectedIndex = 4
            Case "Annually"
                Me.cboPPChildCare.SelectedIndex = 5
            Case ""
                Me.cboPPChildCare.SelectedIndex = 0
        End Select

        Select Case educPayPeriod
            Case "Weekly"
                Me.cboCildrenPPEducationFee.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboCildrenPPEducationFee.SelectedIndex = 1
            Case "Monthly"
                Me.cboCildrenPPEducationFee.SelectedIndex = 2
            Case "Quarterly"
                Me.cboCildrenPPEducationFee.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboCildrenPPEducationFee.SelectedIndex = 4
            Case "Annually"
                Me.cboCildrenPPEducationFee.SelectedIndex = 5
            Case ""
                Me.cboCildrenPPEducationFee.SelectedIndex = 0
        End Select

        Select Case sportsPayPeriod
            Case "Weekly"
                Me.cboChildrenPPSport.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboChildrenPPSport.SelectedIndex = 1
            Case "Monthly"
                Me.cboChildrenPPSport.SelectedIndex = 2
            Case "Quarterly"
                Me.cboChildrenPPSport.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboChildrenPPSport.SelectedIndex = 4
            Case "Annually"
                Me.cboChildrenPPSport.SelectedIndex = 5
            Case ""
                Me.cboChildrenPPSport.SelectedIndex = 0
        End Select

        Select Case allowancesPayPeriod
            Case "Weekly"
                Me.cboChildrenPPAllowances.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboChildrenPPAllowances.SelectedIndex = 1
            Case "Monthly"
                Me.cboChildrenPPAllowances.SelectedIndex = 2
            Case "Quarterly"
                Me.cboChildrenPPAllowances.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboChildrenPPAllowances.SelectedIndex = 4
            Case "Annually"
                Me.cboChildrenPPAllowances.SelectedIndex = 5
            Case ""
                Me.cboChildrenPPAllowances.SelectedIndex = 0
        End Select

        ' The custom categories use the same period mapping, and their pay period is set without
        ' regard to the name shown in the matching text box.
        Select Case custOnePayPeriod
            Case "Weekly"
                Me.cboChildrenPPCustomOne.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboChildrenPPCustomOne.SelectedIndex = 1
            Case "Monthly"
                Me.cboChildrenPPCustomOne.SelectedIndex = 2
            Case "Quarterly"
                Me.cboChildrenPPCustomOne.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboChildrenPPCustomOne.SelectedIndex = 4
            Case "Annually"
                Me.cboChildrenPPCustomOne.SelectedIndex = 5
            Case ""
                Me.cboChildrenPPCustomOne.SelectedIndex = 0
        End Select

        Select Case custTwoPayPeriod
            Case "Weekly"
                Me.cboChildrenPPCustomTwo.SelectedIndex = 0
            Case "Fortnightly"
                Me.cboChildrenPPCustomTwo.SelectedIndex = 1
            Case "Monthly"
                Me.cboChildrenPPCustomTwo.SelectedIndex = 2
            Case "Quarterly"
                Me.cboChildrenPPCustomTwo.SelectedIndex = 3
            Case "6 Monthly"
                Me.cboChildrenPPCustomTwo.SelectedIndex = 4
            Case "Annually"
                Me.cboChildrenPPCustomTwo.SelectedIndex = 5
            Case ""
                Me.cboChildrenPPCustomTwo.SelectedIndex = 0
        End Select
        ' Reached only when the Try block finished without an exception.
        Return True

    End Function

#End Region

End Class
