Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Preparation"


#Region "Food Tab..."

    ''' <summary>
    ''' Loads the saved food budget through populateFoodDataTab, reads a fixed set of keys from the
    ''' returned Hashtable, writes amounts, subtotals, custom category names and the capture date
    ''' into the tab's controls, and then sets each pay-period combo from the stored text. It
    ''' returns True when the load succeeds or the table is empty. On an exception it shows a
    ''' message and sets foodDB, and Exit Function returns the Boolean default, False, so callers
    ''' can tell the load failed.
    ''' </summary>
    Public Function PrepFoodTabForm() As Boolean
        ' These are declared outside the Try so the combo selection after End Try can still read
        ' them.
        Dim strAlcoholPP, strButcherPP, strFruitAndVegPP, strSupermarketsPP As String
        ' In VB.NET one As clause types every name in the list, so all three of these are String.
        Dim strCustCat1PP, strCustCat2PP, strCustCat3PP As String
        Try
            Dim objFTHT As Hashtable
            ' A new data-access object is made on each call. If the call returns Nothing, the
            ' Count read below throws, and the Catch handles it like any other load error.
            objFTHT = (New DataAccessLayer.DataAccesslayer).populateFoodDataTab()
            ' An empty table skips all field filling, and the text boxes and labels keep whatever
            ' they showed before.
            If objFTHT.Count Then
                ' These names have no As clause, so each one is an Object holding whatever type
                ' the data layer stored.
                Dim objSupermarketsVal, objSupermarketsPP, objSupermarketsSub, objFruitAndVegVal, objFruitAndVegPP, objFruitAndVegSub, _
              objAlcoholVal, objAlcoholPP, objAlcoholSub, objButcherVal, objButcherPP, objButcherSub, _
              objCustCatVal1, objCustCatPP1, objCustCatSub1, objCustCatVal2, objCustCatPP2, _
              objCustCatSub2, objCustCatVal3, objCustCatPP3, objCustCatSub3, objDate
                ' The Hashtable values are assigned to these without CStr, so they rely on
                ' implicit conversion from Object.
                Dim strCat1, strCat2, strCat3 As String

                ' Hashtable.Item returns Nothing for a missing key rather than throwing, so a
                ' missing key does not by itself raise the error below.
                objSupermarketsVal = objFTHT.Item("FoodSuperMarketsValue")
                objSupermarketsPP = objFTHT.Item("FoodSuperMarketsPayPeriod")
                ' Each pay period is copied into a string declared outside the Try so the combo
                ' mapping can use it. A missing key gives a value equal to "", which lands in the
                ' Weekly fallback.
                strSupermarketsPP = CStr(objSupermarketsPP)
                objSupermarketsSub = objFTHT.Item("FoodSuperMarketsSubTotal")

                objFruitAndVegVal = objFTHT.Item("FoodFruitAndVegValue")
                objFruitAndVegPP = objFTHT.Item("FoodFruitAndVegPayPeriod")
                strFruitAndVegPP = CStr(objFruitAndVegPP)
                objFruitAndVegSub = objFTHT.Item("FoodFruitAndVegSubTotal")
                ''object list
                objButcherVal = objFTHT.Item("FoodButcherValue")
                objButcherPP = objFTHT.Item("FoodButcherPayPeriod")
                strButcherPP = CStr(objButcherPP)
                objButcherSub = objFTHT.Item("FoodButcherSubTotal")

                objAlcoholVal = objFTHT.Item("FoodAlcoholValue")
                objAlcoholPP = objFTHT.Item("FoodAlcoholPayPeriod")
                strAlcoholPP = CStr(objAlcoholPP)
                objAlcoholSub = objFTHT.Item("FoodAlcoholSubTotal")


                ' The custom category names are shown as stored, with no formatting.
                strCat1 = objFTHT.Item("FoodCustCatOneName")
                objCustCatVal1 = objFTHT.Item("FoodCustCatOneValue")
                objCustCatPP1 = objFTHT.Item("FoodCustCatOnePayPeriod")
                strCustCat1PP = CStr(objCustCatPP1)
                objCustCatSub1 = objFTHT.Item("FoodCustCatOneSubTotal")

                strCat2 = objFTHT.Item("FoodCustCatTwoName")
                objCustCatVal2 = objFTHT.Item("FoodCustCatTwoValue")
                objCustCatPP2 = objFTHT.Item("FoodCustCatTwoPayPeriod")
                strCustCat2PP = CStr(objCustCatPP2)
                objCustCatSub2 = objFTHT.Item("FoodCustCatTwoSubTotal")

                strCat3 = objFTHT.Item("FoodCustCatThreeName")
                objCustCatVal3 = objFTHT.Item("FoodCustCatThreeValue")
                objCustCatPP3 = objFTHT.Item("FoodCustCatThreePayPeriod")
                strCustCat3PP = CStr(objCustCatPP3)
                objCustCatSub3 = objFTHT.Item("FoodCustCatThreeSubTotal")

                ' Read here but only shown at the end of the field filling, so a throw in any
                ' earlier Format$ leaves the old capture-date text in place.
                objDate = objFTHT.Item("FoodDate")

                ' This format adds group separators and forces two decimals, e.g. 1234.5 becomes
                ' "1,234.50". Because every integer digit is #, zero shows as ".00".
                Me.txtSupermarketValue.Text = Format$(objSupermarketsVal, "#,###.00")
                ' Subtotals go into labels, while the raw values go into text boxes the user can
                ' edit.
                Me.lblSupermarketSub.Text = Format$(objSupermarketsSub, "#,###.00")

                Me.txtFruitVegetablesValue.Text = Format$(objFruitAndVegVal, "#,###.00")
                Me.lblFruitVegetablesSub.Text = Format$(objFruitAndVegSub, "#,###.00")

                Me.txtButcherValue.Text = Format$(objButcherVal, "#,###.00")
                Me.lblButcherSub.Text = Format$(objButcherSub, "#,###.00")

                Me.txtAlcoholValue.Text = Format$(objAlcoholVal, "#,###.00")
                Me.lblAlcoholSub.Text = Format$(objAlcoholSub, "#,###.00")

                ' Each custom category fills three controls: a name box, a value box and a
                ' subtotal label. Pay periods are set later, in the combo blocks.
                Me.txtFoodCustNameOne.Text = strCat1
                Me.txtFoodCustOneValue.Text = Format$(objCustCatVal1, "#,###.00")
                Me.lblFoodCustOneSub.Text = Format$(objCustCatSub1, "#,###.00")

                Me.txtFoodCustNameTwo.Text = strCat2
                Me.txtFoodCustTwoValue.Text = Format$(objCustCatVal2, "#,###.00")
                Me.lblFoodCustTwoSub.Text = Format$(objCustCatSub2, "#,###.00")

                Me.txtFoodCustNameThree.Text = strCat3
                Me.txtFoodCustThreeValue.Text = Format$(objCustCatVal3, "#,###.00")
                Me.lblFoodCustThreeSub.Text = Format$(objCustCatSub3, "#,###.00")
                ' CStr renders the date in the current culture's format.
                Me.lblFoodCaptureDate.Text = "Last capture date " & CStr(objDate) & ""

            End If
        Catch e As Exception
            ' The message shows the same text whichever lookup or conversion failed.
            MsgBox("An error has occurred while trying to load the data for the food tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            ' The form-level foodDB flag records that this load failed. Nothing in this method
            ' sets it back to False, so a later successful call leaves it True.
            foodDB = True
            ' Leaving here skips the combo selection, so the combos keep their previous
            ' selections. Any fields filled before the throw keep their new text.
            Exit Function
        End Try


        ' When the table was empty these strings are still Nothing, and VB string equality treats
        ' Nothing as "", so every combo falls to the last branch and shows Weekly. A value that
        ' matches no branch leaves the combo's selection as it was.
        If strSupermarketsPP = "Weekly" Then
            ' The indexes assume the combo items run Weekly, Fortnightly, Monthly, Quarterly, 6
            ' Monthly, Annually, and every combo below uses the same mapping. An index past the
            ' item count throws here, outside the Try, so it reaches the caller instead of the
            ' message box.
            cmbSupermarketPP.SelectedIndex = 0
        ElseIf strSupermarketsPP = "Fortnightly" Then
            ' Worked case: a stored "Fortnightly" matches this branch and selects item 1. Setting
            ' SelectedIndex to a new value raises the combo's SelectedIndexChanged event, so any
            ' handler on it runs during this load.
            cmbSupermarketPP.SelectedIndex = 1
        ElseIf strSupermarketsPP = "Monthly" Then
            cmbSupermarketPP.SelectedIndex = 2
        ElseIf strSupermarketsPP = "Quarterly" Then
            cmbSupermarketPP.SelectedIndex = 3
        ElseIf strSupermarketsPP = "6 Monthly" Then
            cmbSupermarketPP.SelectedIndex = 4
        ElseIf strSupermarketsPP = "Annually" Then
            cmbSupermarketPP.SelectedIndex = 5
        ElseIf strSupermarketsPP = "" Then
            ' The empty-string branch chooses the same index as "Weekly", so a blank stored period
            ' and a Weekly one look alike on screen.
            cmbSupermarketPP.SelectedIndex = 0
        End If

        ' The fruit and vegetables combo uses the same text-to-index mapping. For example,
        ' "Quarterly" gives 3.
        If strFruitAndVegPP = "Weekly" Then
            cmbFruitVegetablesPP.SelectedIndex = 0
        ElseIf strFruitAndVegPP = "Fortnightly" Then
            cmbFruitVegetablesPP.SelectedIndex = 1
        ElseIf strFruitAndVegPP = "Monthly" Then
            cmbFruitVegetablesPP.SelectedIndex = 2
        ElseIf strFruitAndVegPP = "Quarterly" Then
            cmbFruitVegetablesPP.SelectedIndex = 3
        ElseIf strFruitAndVegPP = "6 Monthly" Then
            cmbFruitVegetablesPP.SelectedIndex = 4
        ElseIf strFruitAndVegPP = "Annually" Then
            cmbFruitVegetablesPP.SelectedIndex = 5
        ElseIf strFruitAndVegPP = "" Then
            cmbFruitVegetablesPP.SelectedIndex = 0
        End If

        ' The butcher combo uses the same mapping. A period stored with different spelling or
        ' spacing, such as "6 monthly", matches no branch and leaves the combo as it was.
        If strButcherPP = "Weekly" Then
            cmbButcherPP.SelectedIndex = 0
        ElseIf strButcherPP = "Fortnightly" Then
            cmbButcherPP.SelectedIndex = 1
        ElseIf strButcherPP = "Monthly" Then
            cmbButcherPP.SelectedIndex = 2
        ElseIf strButcherPP = "Quarterly" Then
            cmbButcherPP.SelectedIndex = 3
        ElseIf strButcherPP = "6 Monthly" Then
            cmbButcherPP.SelectedIndex = 4
        ElseIf strButcherPP = "Annually" Then
            cmbButcherPP.SelectedIndex = 5
        ElseIf strButcherPP = "" Then
            cmbButcherPP.SelectedIndex = 0
        End If

        ' The alcohol combo follows the same rules. "Annually" gives 5, the last index used.
        If strAlcoholPP = "Weekly" Then
            cmbAlcoholPP.SelectedIndex = 0
        ElseIf strAlcoholPP = "Fortnightly" Then
            cmbAlcoholPP.SelectedIndex = 1
        ElseIf strAlcoholPP = "Monthly" Then
            cmbAlcoholPP.SelectedIndex = 2
        ElseIf strAlcoholPP = "Quarterly" Then
            cmbAlcoholPP.SelectedIndex = 3
        ElseIf strAlcoholPP = "6 Monthly" Then
            cmbAlcoholPP.SelectedIndex = 4
        ElseIf strAlcoholPP = "Annually" Then
            cmbAlcoholPP.SelectedIndex = 5
        ElseIf strAlcoholPP = "" Then
            cmbAlcoholPP.SelectedIndex = 0
        End If

        ' Each custom category combo takes its own pay-period string, read with that category's
        ' name in the Try above.
        If strCustCat1PP = "Weekly" Then
            cmbFoodCustOnePP.SelectedIndex = 0
        ElseIf strCustCat1PP = "Fortnightly" Then
            cmbFoodCustOnePP.SelectedIndex = 1
        ElseIf strCustCat1PP = "Monthly" Then
            cmbFoodCustOnePP.SelectedIndex = 2
        ElseIf strCustCat1PP = "Quarterly" Then
            cmbFoodCustOnePP.SelectedIndex = 3
        ElseIf strCustCat1PP = "6 Monthly" Then
            cmbFoodCustOnePP.SelectedIndex = 4
        ElseIf strCustCat1PP = "Annually" Then
            cmbFoodCustOnePP.SelectedIndex = 5
        ElseIf strCustCat1PP = "" Then
            cmbFoodCustOnePP.SelectedIndex = 0
        End If

        ' Same mapping for the second custom category. "Monthly" gives 2.
        If strCustCat2PP = "Weekly" Then
            cmbFoodCustTwoPP.SelectedIndex = 0
        ElseIf strCustCat2PP = "Fortnightly" Then
            cmbFoodCustTwoPP.SelectedIndex = 1
        ElseIf strCustCat2PP = "Monthly" Then
            cmbFoodCustTwoPP.SelectedIndex = 2
        ElseIf strCustCat2PP = "Quarterly" Then
            cmbFoodCustTwoPP.SelectedIndex = 3
        ElseIf strCustCat2PP = "6 Monthly" Then
            cmbFoodCustTwoPP.SelectedIndex = 4
        ElseIf strCustCat2PP = "Annually" Then
            cmbFoodCustTwoPP.SelectedIndex = 5
        ElseIf strCustCat2PP = "" Then
            cmbFoodCustTwoPP.SelectedIndex = 0
        End If

        ' The third custom category's combo is the last one set, so any earlier SelectedIndex
        ' failure means this one is never reached.
        If strCustCat3PP = "Weekly" Then
            cmbFoodCustThreePP.SelectedIndex = 0
        ElseIf strCustCat3PP = "Fortnightly" Then
            cmbFoodCustThreePP.SelectedIndex = 1
        ElseIf strCustCat3PP = "Monthly" Then
            cmbFoodCustThreePP.SelectedIndex = 2
        ElseIf strCustCat3PP = "Quarterly" Then
            cmbFoodCustThreePP.SelectedIndex = 3
        ElseIf strCustCat3PP = "6 Monthly" Then
            cmbFoodCustThreePP.SelectedIndex = 4
        ElseIf strCustCat3PP = "Annually" Then
            cmbFoodCustThreePP.SelectedIndex = 5
        ElseIf strCustCat3PP = "" Then
            cmbFoodCustThreePP.SelectedIndex = 0
        End If
        ' Reached only when no exception left the Try and no combo assignment threw. The
        ' empty-table case arrives here too, after every combo has been set to Weekly.
        Return True

    End Function
#End Region

#End Region

#Region "General Declarations"

#Region "Preset constants for calculations"

#End Region

#End Region

End Class
