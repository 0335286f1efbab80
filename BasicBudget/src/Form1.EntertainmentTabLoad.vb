' Fills the entertainment tab of the budget form from stored data. One call to the data layer
' returns a Hashtable keyed by field name, and the function copies six fixed categories and two
' user-named custom categories into their value text boxes, subtotal labels and pay period combo
' boxes, then shows the last capture date. Amounts are formatted for display. Pay periods are
' collected as strings inside the Try block and only mapped to combo indexes after it. A load
' failure shows a message box, sets the form-level entertainmentDB flag and returns False;
' otherwise the result is True.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '=============================================================================================
    Public Function PrepEntertainmentTabForm() As Boolean

        ' Each category uses a raw value, a raw subtotal, a raw pay period object and a pay period
        ' string made from that object with CStr. The String locals are declared outside the Try
        ' so the combo box code after End Try can read them; if the table comes back empty they
        ' are never assigned and stay Nothing.
        Dim entertainmentRestaurantsAndBarsPayPeriod As String
        Dim entertainmentRestaurantsAndBarsPayPeriodData As Object
        Dim entertainmentRestaurantsAndBarsValue As Object
        Dim entertainmentRestaurantsAndBarsSubTotal As Object
        Dim entertainmentConcertsAndTheatersPayPeriod As String
        Dim entertainmentConcertsAndTheatersPayPeriodData As Object
        Dim entertainmentConcertsAndTheatersValue As Object
        Dim entertainmentConcertsAndTheatersSubTotal As Object
        Dim entertainmentMoviesAndVideosPayPeriod As String
        Dim entertainmentMoviesAndVideosPayPeriodData As Object
        Dim entertainmentMoviesAndVideosValue As Object
        Dim entertainmentMoviesAndVideosSubTotal As Object
        Dim entertainmentCDAndDVDPayPeriod As String
        Dim entertainmentCDAndDVDPayPeriodData As Object
        Dim entertainmentCDAndDVDValue As Object
        Dim entertainmentCDAndDVDSubTotal As Object
        Dim entertainmentSportsFitnessPayPeriod As String
        Dim entertainmentSportsFitnessPayPeriodData As Object
        Dim entertainmentSportsFitnessValue As Object
        Dim entertainmentSportsFitnessSubTotal As Object
        Dim entertainmentClubsHobbiesPayPeriod As String
        Dim entertainmentClubsHobbiesPayPeriodData As Object
        Dim entertainmentClubsHobbiesValue As Object
        Dim entertainmentClubsHobbiesSubTotal As Object
        Dim entertainmentCustomOnePayPeriod As String
        Dim entertainmentCustomOnePayPeriodData As Object
        Dim entertainmentCustomOneName As Object
        Dim entertainmentCustomOneValue As Object
        Dim entertainmentCustomOneSubTotal As Object
        Dim entertainmentCustomTwoPayPeriod As String
        Dim entertainmentCustomTwoPayPeriodData As Object
        Dim entertainmentCustomTwoName As Object
        Dim entertainmentCustomTwoValue As Object
        Dim entertainmentCustomTwoSubTotal As Object
        ' Both date locals are filled only when the table has data, so with an empty table the
        ' capture date label keeps whatever text it had before.
        Dim entertainmentCaptureDate As Object
        Dim captureDateText As String

        Try
            ' The data layer object is created fresh on each call of this function and is held
            ' only in this local.
            Dim DBAccessObj As DataAccessLayer.DataAccesslayer
            ' If populateEntertainmentDataTab returns Nothing, the Count test below throws, and
            ' the Catch handles it like any other load failure.
            Dim GetEntertainmentTabValues As Hashtable

            '-------------------------------------------------------------------------------------

            ' Get a connection to the database
            DBAccessObj = New DataAccessLayer.DataAccesslayer
            ' Get the data to populate the entertainment tab
            GetEntertainmentTabValues = DBAccessObj.populateEntertainmentDataTab()

            '\\ IF data has been returned, do the following
            If GetEntertainmentTabValues.Count <> 0 Then

                ' Lookups go by string key, so each key must match the name the data layer stores.
                ' An absent key yields Nothing rather than an error. The Value, PayPeriod and
                ' SubTotal triple repeats for every fixed category below.
                entertainmentRestaurantsAndBarsValue = GetEntertainmentTabValues("RestaurantsAndBarsValue")
                entertainmentRestaurantsAndBarsPayPeriodData = GetEntertainmentTabValues("RestaurantsAndBarsPayPeriod")
                entertainmentRestaurantsAndBarsSubTotal = GetEntertainmentTabValues("RestaurantsAndBarsSubTotal")

                entertainmentConcertsAndTheatersValue = GetEntertainmentTabValues("ConcertsAndTheatersValue")
                entertainmentConcertsAndTheatersPayPeriodData = GetEntertainmentTabValues("ConcertsAndTheatersPayPeriod")
                entertainmentConcertsAndTheatersSubTotal = GetEntertainmentTabValues("ConcertsAndTheatersSubTotal")

                entertainmentMoviesAndVideosValue = GetEntertainmentTabValues("MoviesAndVideosValue")
                entertainmentMoviesAndVideosPayPeriodData = GetEntertainmentTabValues("MoviesAndVideosPayPeriod")
                entertainmentMoviesAndVideosSubTotal = GetEntertainmentTabValues("MoviesAndVideosSubTotal")

                entertainmentCDAndDVDValue = GetEntertainmentTabValues("CDAndDVDValue")
                entertainmentCDAndDVDPayPeriodData = GetEntertainmentTabValues("CDAndDVDPayPeriod")
                entertainmentCDAndDVDSubTotal = GetEntertainmentTabValues("CDAndDVDSubTotal")

                entertainmentSportsFitnessValue = GetEntertainmentTabValues("SportsFitnessValue")
                entertainmentSportsFitnessPayPeriodData = GetEntertainmentTabValues("SportsFitnessPayPeriod")
                entertainmentSportsFitnessSubTotal = GetEntertainmentTabValues("SportsFitnessSubTotal")

                entertainmentClubsHobbiesValue = GetEntertainmentTabValues("ClubsHobbiesValue")
                entertainmentClubsHobbiesPayPeriodData = GetEntertainmentTabValues("ClubsHobbiesPayPeriod")
                entertainmentClubsHobbiesSubTotal = GetEntertainmentTabValues("ClubsHobbiesSubTotal")

                ' Custom category keys use the EntCustomCat prefix and add a Name entry, because
                ' these two rows show their captions in text boxes filled from the data rather
                ' than fixed on the form.
                entertainmentCustomOneName = GetEntertainmentTabValues("EntCustomCatOneName")
                entertainmentCustomOneValue = GetEntertainmentTabValues("EntCustomCatOneValue")
                entertainmentCustomOnePayPeriodData = GetEntertainmentTabValues("EntCustomCatOnePayPeriod")
                entertainmentCustomOneSubTotal = GetEntertainmentTabValues("EntCustomCatOneSubTotal")

                entertainmentCustomTwoName = GetEntertainmentTabValues("EntCustomCatTwoName")
                entertainmentCustomTwoValue = GetEntertainmentTabValues("EntCustomCatTwoValue")
                entertainmentCustomTwoPayPeriodData = GetEntertainmentTabValues("EntCustomCatTwoPayPeriod")
                entertainmentCustomTwoSubTotal = GetEntertainmentTabValues("EntCustomCatTwoSubTotal")

                ' EntDate is kept as a plain object and only turned into text with CStr further
                ' down, so it appears in whatever form that conversion gives rather than in a
                ' chosen date format.
                entertainmentCaptureDate = GetEntertainmentTabValues("EntDate")

                ' Format and move the retrieved data to the respective controles on the form
                txtRestaurantsBarsValue.Text = Format(entertainmentRestaurantsAndBarsValue, "#,###.00")
                ' The pattern "#,###.00" groups thousands and forces two decimals, so a stored
                ' 1234.5 shows as "1,234.50". The text box receives the row's value and the label
                ' receives its subtotal.
                lblRestaurantsBarsSubTotal.Text = Format(entertainmentRestaurantsAndBarsSubTotal, "#,###.00")
                ' The pay period is only converted to text here. Choosing the combo box entry
                ' waits until after End Try, so a failed load never changes any combo box
                ' selection.
                entertainmentRestaurantsAndBarsPayPeriod = CStr(entertainmentRestaurantsAndBarsPayPeriodData)

                txtConcertsTheatersValue.Text = Format(entertainmentConcertsAndTheatersValue, "#,###.00")
                lblConcertsTheatersSubTotal.Text = Format(entertainmentConcertsAndTheatersSubTotal, "#,###.00")
                entertainmentConcertsAndTheatersPayPeriod = CStr(entertainmentConcertsAndTheatersPayPeriodData)

                txtMoviesVideosValue.Text = Format(entertainmentMoviesAndVideosValue, "#,###.00")
                lblMoviesVideosSubTotal.Text = Format(entertainmentMoviesAndVideosSubTotal, "#,###.00")
                entertainmentMoviesAndVideosPayPeriod = CStr(entertainmentMoviesAndVideosPayPeriodData)

                txtCDsDVDsValues.Text = Format(entertainmentCDAndDVDValue, "#,###.00")
                lblCDsDVDsSubTotal.Text = Format(entertainmentCDAndDVDSubTotal, "#,###.00")
                entertainmentCDAndDVDPayPeriod = CStr(entertainmentCDAndDVDPayPeriodData)

                txtSportsFitnessValues.Text = Format(entertainmentSportsFitnessValue, "#,###.00")
                lblSportsFitnessSubTotal.Text = Format(entertainmentSportsFitnessSubTotal, "#,###.00")
                entertainmentSportsFitnessPayPeriod = CStr(entertainmentSportsFitnessPayPeriodData)

                txtClubsHobbiesValues.Text = Format(entertainmentClubsHobbiesValue, "#,###.00")
                lblClubsHobbiesSubTotal.Text = Format(entertainmentClubsHobbiesSubTotal, "#,###.00")
                entertainmentClubsHobbiesPayPeriod = CStr(entertainmentClubsHobbiesPayPeriodData)

                ' -------------------------------------------------------------------------------
                ' Deduce if a customer has saved data into the database for the custom text box.
                If CStr(entertainmentCustomOneName) = "" Then
                    ' An empty or missing name puts the placeholder "No data" in the name box
                    ' instead of leaving it blank. This works because VB compares a Nothing string
                    ' as equal to "".
                    txtEnterCusOneName.Text = "No data"
                Else
                    txtEnterCusOneName.Text = CStr(entertainmentCustomOneName)
                End If

                ' Whatever the name check decided, the custom rows format their amount and
                ' subtotal the same way as the fixed rows.
                txtEnterCusOneValue.Text = Format(entertainmentCustomOneValue, "#,###.00")
                lblEnterCusOneSubTotal.Text = Format(entertainmentCustomOneSubTotal, "#,###.00")
                entertainmentCustomOnePayPeriod = CStr(entertainmentCustomOnePayPeriodData)

                If CStr(entertainmentCustomTwoName) = "" Then
                    ' Same placeholder rule as the first custom row: an empty or missing second
                    ' name shows "No data".
                    txtEnterCusTwoName.Text = "No data"
                Else
                    txtEnterCusTwoName.Text = CStr(entertainmentCustomTwoName)
                End If

                txtEnterCusTwoValue.Text = Format(entertainmentCustomTwoValue, "#,###.00")
                lblEnterCusTwoSubTotal.Text = Format(entertainmentCustomTwoSubTotal, "#,###.00")
                entertainmentCustomTwoPayPeriod = CStr(entertainmentCustomTwoPayPeriodData)

                ' The label always gets the "Last capture date " prefix, so a missing date still
                ' leaves that prefix showing.
                captureDateText = CStr(entertainmentCaptureDate)
                lblEnterCaptureDate.Text = "Last capture date " & captureDateText

            End If
            '-------------------------------------------------------------------------------------

        Catch ex As Exception
            ' Any exception in the Try ends here, including one raised partway through filling the
            ' controls. Controls filled before the failure keep their new text, and the rest keep
            ' their old text.
            MsgBox("An error has occurred while trying to load the data for the entertainment tab", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, _
            "Basic Budget - Database error")

            ' If database access error occurred set the following flag to true
            entertainmentDB = True
            ' Leaving here skips all the combo box code below, so every pay period selection stays
            ' as it was. The function returns False.
            Exit Function
        End Try

        ' ------------------------------------------------------------------------------------------------------------
        ' Code to populate Pay Period combo boxes
        If entertainmentRestaurantsAndBarsPayPeriod = "Weekly" Then
            ' Items are chosen by position, so indexes 0 to 5 assume the combo list order Weekly,
            ' Fortnightly, Monthly, Quarterly, 6 Monthly, Annually. A value that matches none of
            ' the six names and is not empty sets nothing and leaves the current selection as it
            ' was.
            cboRestaurantsBarsPP.SelectedIndex = 0
        ElseIf entertainmentRestaurantsAndBarsPayPeriod = "Fortnightly" Then
            cboRestaurantsBarsPP.SelectedIndex = 1
        ElseIf entertainmentRestaurantsAndBarsPayPeriod = "Monthly" Then
            cboRestaurantsBarsPP.SelectedIndex = 2
        ElseIf entertainmentRestaurantsAndBarsPayPeriod = "Quarterly" Then
            cboRestaurantsBarsPP.SelectedIndex = 3
        ElseIf entertainmentRestaurantsAndBarsPayPeriod = "6 Monthly" Then
            cboRestaurantsBarsPP.SelectedIndex = 4
        ElseIf entertainmentRestaurantsAndBarsPayPeriod = "Annually" Then
            cboRestaurantsBarsPP.SelectedIndex = 5
        ElseIf entertainmentRestaurantsAndBarsPayPeriod = "" Then
            ' VB treats a Nothing string as equal to "", so this branch also catches the case
            ' where the table was empty and the pay period local was never set. That case defaults
            ' the row to index 0, which is Weekly.
            cboRestaurantsBarsPP.SelectedIndex = 0
        End If

        ' Concerts and theaters use the same mapping. Setting SelectedIndex raises the combo box's
        ' SelectedIndexChanged event, so any handler attached to it runs during this load.
        If entertainmentConcertsAndTheatersPayPeriod = "Weekly" Then
            cboConcertsTheatersPP.SelectedIndex = 0
        ElseIf entertainmentConcertsAndTheatersPayPeriod = "Fortnightly" Then
            cboConcertsTheatersPP.SelectedIndex = 1
        ElseIf entertainmentConcertsAndTheatersPayPeriod = "Monthly" Then
            cboConcertsTheatersPP.SelectedIndex = 2
        ElseIf entertainmentConcertsAndTheatersPayPeriod = "Quarterly" Then
            cboConcertsTheatersPP.SelectedIndex = 3
        ElseIf entertainmentConcertsAndTheatersPayPeriod = "6 Monthly" Then
            cboConcertsTheatersPP.SelectedIndex = 4
        ElseIf entertainmentConcertsAndTheatersPayPeriod = "Annually" Then
            cboConcertsTheatersPP.SelectedIndex = 5
        ElseIf entertainmentConcertsAndTheatersPayPeriod = "" Then
            cboConcertsTheatersPP.SelectedIndex = 0
        End If

        ' Movies and videos follow the same seven tests in the same order, with the empty case
        ' again falling back to index 0.
        If entertainmentMoviesAndVideosPayPeriod = "Weekly" Then
            cboMoviesVideosPP.SelectedIndex = 0
        ElseIf entertainmentMoviesAndVideosPayPeriod = "Fortnightly" Then
            cboMoviesVideosPP.SelectedIndex = 1
        ElseIf entertainmentMoviesAndVideosPayPeriod = "Monthly" Then
            cboMoviesVideosPP.SelectedIndex = 2
        ElseIf entertainmentMoviesAndVideosPayPeriod = "Quarterly" Then
            cboMoviesVideosPP.SelectedIndex = 3
        ElseIf entertainmentMoviesAndVideosPayPeriod = "6 Monthly" Then
            cboMoviesVideosPP.SelectedIndex = 4
        ElseIf entertainmentMoviesAndVideosPayPeriod = "Annually" Then
            cboMoviesVideosPP.SelectedIndex = 5
        ElseIf entertainmentMoviesAndVideosPayPeriod = "" Then
            cboMoviesVideosPP.SelectedIndex = 0
        End If

        ' Index 1 means Fortnightly here only because this combo box lists its items in the same
        ' order as the others. Reordering the items in one combo box would require changing its
        ' block to match.
        If entertainmentCDAndDVDPayPeriod = "Weekly" Then
            cboCDsDVDsPP.SelectedIndex = 0
        ElseIf entertainmentCDAndDVDPayPeriod = "Fortnightly" Then
            cboCDsDVDsPP.SelectedIndex = 1
        ElseIf entertainmentCDAndDVDPayPeriod = "Monthly" Then
            cboCDsDVDsPP.SelectedIndex = 2
        ElseIf entertainmentCDAndDVDPayPeriod = "Quarterly" Then
            cboCDsDVDsPP.SelectedIndex = 3
        ElseIf entertainmentCDAndDVDPayPeriod = "6 Monthly" Then
            cboCDsDVDsPP.SelectedIndex = 4
        ElseIf entertainmentCDAndDVDPayPeriod = "Annually" Then
            cboCDsDVDsPP.SelectedIndex = 5
        ElseIf entertainmentCDAndDVDPayPeriod = "" Then
            cboCDsDVDsPP.SelectedIndex = 0
        End If

        ' Trace: a stored "Quarterly" fails the first three tests and sets index 3. A stored
        ' "Daily" fails all seven tests and sets nothing.
        If entertainmentSportsFitnessPayPeriod = "Weekly" Then
            cboSportsFitnessPP.SelectedIndex = 0
        ElseIf entertainmentSportsFitnessPayPeriod = "Fortnightly" Then
            cboSportsFitnessPP.SelectedIndex = 1
        ElseIf entertainmentSportsFitnessPayPeriod = "Monthly" Then
            cboSportsFitnessPP.SelectedIndex = 2
        ElseIf entertainmentSportsFitnessPayPeriod = "Quarterly" Then
            cboSportsFitnessPP.SelectedIndex = 3
        ElseIf entertainmentSportsFitnessPayPeriod = "6 Monthly" Then
            cboSportsFitnessPP.SelectedIndex = 4
        ElseIf entertainmentSportsFitnessPayPeriod = "Annually" Then
            cboSportsFitnessPP.SelectedIndex = 5
        ElseIf entertainmentSportsFitnessPayPeriod = "" Then
            cboSportsFitnessPP.SelectedIndex = 0
        End If

        ' Each block reads only its own pay period string, so the order of the blocks does not
        ' change which selections are made.
        If entertainmentClubsHobbiesPayPeriod = "Weekly" Then
            cboClubsHobbiesPP.SelectedIndex = 0
        ElseIf entertainmentClubsHobbiesPayPeriod = "Fortnightly" Then
            cboClubsHobbiesPP.SelectedIndex = 1
        ElseIf entertainmentClubsHobbiesPayPeriod = "Monthly" Then
            cboClubsHobbiesPP.SelectedIndex = 2
        ElseIf entertainmentClubsHobbiesPayPeriod = "Quarterly" Then
            cboClubsHobbiesPP.SelectedIndex = 3
        ElseIf entertainmentClubsHobbiesPayPeriod = "6 Monthly" Then
            cboClubsHobbiesPP.SelectedIndex = 4
        ElseIf entertainmentClubsHobbiesPayPeriod = "Annually" Then
            cboClubsHobbiesPP.SelectedIndex = 5
        ElseIf entertainmentClubsHobbiesPayPeriod = "" Then
            cboClubsHobbiesPP.SelectedIndex = 0
        End If

        ' The custom rows get a pay period selection even when their name was replaced by "No
        ' data", because this mapping never looks at the name.
        If entertainmentCustomOnePayPeriod = "Weekly" Then
            cboEnterCusOnePP.SelectedIndex = 0
        ElseIf entertainmentCustomOnePayPeriod = "Fortnightly" Then
            cboEnterCusOnePP.SelectedIndex = 1
        ElseIf entertainmentCustomOnePayPeriod = "Monthly" Then
            cboEnterCusOnePP.SelectedIndex = 2
        ElseIf entertainmentCustomOnePayPeriod = "Quarterly" Then
            cboEnterCusOnePP.SelectedIndex = 3
        ElseIf entertainmentCustomOnePayPeriod = "6 Monthly" Then
            cboEnterCusOnePP.SelectedIndex = 4
        ElseIf entertainmentCustomOnePayPeriod = "Annually" Then
            cboEnterCusOnePP.SelectedIndex = 5
        ElseIf entertainmentCustomOnePayPeriod = "" Then
            cboEnterCusOnePP.SelectedIndex = 0
        End If

        ' This is the last mapping. After it the function returns True, which also happens when
        ' the table was empty and every combo box was set to index 0.
        If entertainmentCustomTwoPayPeriod = "Weekly" Then
            cboEnterCusTwoPP.SelectedIndex = 0
        ElseIf entertainmentCustomTwoPayPeriod = "Fortnightly" Then
            cboEnterCusTwoPP.SelectedIndex = 1
        ElseIf entertainmentCustomTwoPayPeriod = "Monthly" Then
            cboEnterCusTwoPP.SelectedIndex = 2
        ElseIf entertainmentCustomTwoPayPeriod = "Quarterly" Then
            cboEnterCusTwoPP.SelectedIndex = 3
        ElseIf entertainmentCustomTwoPayPeriod = "6 Monthly" Then
            cboEnterCusTwoPP.SelectedIndex = 4
        ElseIf entertainmentCustomTwoPayPeriod = "Annually" Then
            cboEnterCusTwoPP.SelectedIndex = 5
        ElseIf entertainmentCustomTwoPayPeriod = "" Then
            cboEnterCusTwoPP.SelectedIndex = 0
        End If
        ' ------------------------------------------------------------------------------------------------------------
        Return True

    End Function

End Class
