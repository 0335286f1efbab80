' Loads the saved health budget figures from the data access layer and shows them on the health
' tab. It fills the value text boxes, subtotal labels, custom category names and last capture
' date, then selects each pay-period combo box. The hashtable from populateHealthDataTab is read
' first into untyped locals, amounts are formatted as currency text, and pay-period strings are
' translated into combo indices. Any exception during loading shows an error box, sets the
' form-level healthDB flag and leaves the combos unchanged.
Imports System
Imports System.IO
Imports Microsoft.VisualBasic
Imports DataAccessLayer

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True after loading, including when nothing was stored; when the Catch block runs,
    ''' Exit Function returns the default False.
    ''' </summary>
    Public Function PrephealthTabForm() As Boolean

        ' These strings are declared outside the Try so the combo mapping after it can read them.
        ' If the hashtable is empty they stay Nothing, which VB string equality treats as equal to
        ' "", so every combo then gets index 0.
        Dim strDocPayPeriod, strDentistPayPeriod, strOptometristPayPeriod, strSpecialistPayPeriod, strPharmacyPayPeriod, strHealthCustCatOnePayPeriod, strHealthCustCatTwoPayPeriod As String

        Try
            ' The values are held as Object so that Format receives whatever type the data layer
            ' stored for each key.
            Dim dblDocValue, dblDentistValue, dblOptometristValue, dblSpecialistValue, dblPharmacyValue, dblHealthCustCatOneValue, dblHealthCustCatTwoValue, dblDocSubTotal, dblDentistSubTotal, dblOptometristSubTotal, dblSpecialistSubTotal, dblPharmacySubTotal, dblHealthCustCatOneSubTotal, dblHealthCustCatTwoSubTotal As Object
            Dim objDocPayPeriod, objDentistPayPeriod, objOptometristPayPeriod, objSpecialistPayPeriod, objPharmacyPayPeriod, objHealthCustCatOnePayPeriod, objHealthCustCatTwoPayPeriod As Object
            Dim strHealthCustCatOneName, strHealthCustCatTwoName As Object
            Dim dtmHealthDate As Object


            'Get data for health tab
            Dim myDataAccesslayer As New DataAccessLayer.DataAccesslayer
            ' The hashtable is keyed by field name; indexing a key that is not present returns
            ' Nothing rather than throwing.
            Dim myHashTable As Hashtable = myDataAccesslayer.populateHealthDataTab
            ' An empty table leaves all text boxes and labels as they already were, and only the
            ' pay-period combos are reset to index 0 below.
            If myHashTable.Count <> 0 Then 'is there something to load????...
                dblDocValue = myHashTable("HealthDoctorValue")
                dblDocSubTotal = myHashTable("HealthDoctorSubTotal")

                dblDentistValue = myHashTable("HealthDentistValue")
                dblDentistSubTotal = myHashTable("HealthDentistSubTotal")

                dblOptometristValue = myHashTable("HealthOptometristValue")
                dblOptometristSubTotal = myHashTable("HealthOptometristSubTotal")

                dblSpecialistValue = myHashTable("HealthSpecialistValue")
                dblSpecialistSubTotal = myHashTable("HealthSpecialistSubTotal")

                dblPharmacyValue = myHashTable("HealthPharmacyValue")
                dblPharmacySubTotal = myHashTable("HealthPharmacySubTotal")

                strHealthCustCatOneName = myHashTable("HealthCustCatOneName")
                dblHealthCustCatOneValue = myHashTable("HealthCustCatOneValue")
                dblHealthCustCatOneSubTotal = myHashTable("HealthCustCatOneSubTotal")

                strHealthCustCatTwoName = myHashTable("HealthCustCatTwoName")
                dblHealthCustCatTwoValue = myHashTable("HealthCustCatTwoValue")
                dblHealthCustCatTwoSubTotal = myHashTable("HealthCustCatTwoSubTotal")

                dtmHealthDate = myHashTable("HealthDate")

                objDocPayPeriod = myHashTable("HealthDoctorPayPeriod")
                ' The Object is converted implicitly to String here; if this conversion fails, the
                ' Catch block handles the error and the pay-period mapping is skipped.
                strDocPayPeriod = objDocPayPeriod

                objDentistPayPeriod = myHashTable("HealthDentistPayPeriod")
                strDentistPayPeriod = objDentistPayPeriod

                objOptometristPayPeriod = myHashTable("HealthOptometristPayPeriod")
                strOptometristPayPeriod = objOptometristPayPeriod

                objSpecialistPayPeriod = myHashTable("HealthSpecialistPayPeriod")
                strSpecialistPayPeriod = objSpecialistPayPeriod

                objPharmacyPayPeriod = myHashTable("HealthPharmacyPayPeriod")
                strPharmacyPayPeriod = objPharmacyPayPeriod

                objHealthCustCatOnePayPeriod = myHashTable("HealthCustCatOnePayPeriod")
                strHealthCustCatOnePayPeriod = objHealthCustCatOnePayPeriod

                objHealthCustCatTwoPayPeriod = myHashTable("HealthCustCatTwoPayPeriod")
                strHealthCustCatTwoPayPeriod = objHealthCustCatTwoPayPeriod


                ' "#,###.00" adds thousands separators and always shows two decimals, but it has
                ' no required digit before the point; for example, 1234.5 shows as "1,234.50", 0.5
                ' as ".50" and 0 as ".00".
                Me.txtDocValue.Text = Format(dblDocValue, "#,###.00")
                Me.txtDentistValue.Text = Format(dblDentistValue, "#,###.00")
                Me.txtOptometristValue.Text = Format(dblOptometristValue, "#,###.00")
                Me.txtSpecialistValue.Text = Format(dblSpecialistValue, "#,###.00")
                Me.txtPharmacyValue.Text = Format(dblPharmacyValue, "#,###.00")
                ' The custom category names are copied through as entered, with no formatting.
                Me.txtHealthCustCatOneName.Text = strHealthCustCatOneName
                Me.txtHealthCustCatOneValue.Text = Format(dblHealthCustCatOneValue, "#,###.00")
                Me.txtHealthCustCatTwoName.Text = strHealthCustCatTwoName
                Me.txtHealthCustCatTwoValue.Text = Format(dblHealthCustCatTwoValue, "#,###.00")

                'now put subtotals on display...
                Me.lblDocSub.Text = Format(dblDocSubTotal, "#,###.00")
                ' The subtotals come already computed from storage and are only displayed here,
                ' not recalculated from the value and pay period.
                Me.lblDentistSub.Text = Format(dblDentistSubTotal, "#,###.00")
                Me.lblOptometristSub.Text = Format(dblOptometristSubTotal, "#,###.00")
                Me.lblSpecialistSub.Text = Format(dblSpecialistSubTotal, "#,###.00")
                Me.lblPharmacySub.Text = Format(dblPharmacySubTotal, "#,###.00")
                Me.lblHealthCustCatOneSub.Text = Format(dblHealthCustCatOneSubTotal, "#,###.00")
                Me.lblHealthCustCatTwoSub.Text = Format(dblHealthCustCatTwoSubTotal, "#,###.00")

                ''also display file capture date on display...

                Me.lblHealthCaptureDate.Text = "Last capture date " & dtmHealthDate & ""

            End If

        Catch ex As Exception
            ' Any failure above lands here, including a failed data layer call or an unconvertible
            ' pay-period value, so the user sees one generic database message.
            MsgBox("An error has occurred while trying to load the data for the health tab", MsgBoxStyle.Critical, "Basic Budget - Database error")
            ' The failure is recorded in the form-level healthDB flag before leaving, since the
            ' return value alone is False.
            healthDB = True
            ' Leaving here skips every pay-period mapping below, so the combos keep whatever
            ' selection they had before.
            Exit Function
        End Try

        ' Each combo's item list must be in the order Weekly, Fortnightly, Monthly, Quarterly, 6
        ' Monthly, Annually, because the indices 0 to 5 are hard-coded. For example, "Quarterly"
        ' selects index 3. An empty or missing value falls back to 0 (Weekly). Any other text, or
        ' different capitalisation, matches no branch and leaves SelectedIndex unchanged.
        If strDocPayPeriod = "Weekly" Then
            Me.cmbDocPP.SelectedIndex = 0
        ElseIf strDocPayPeriod = "Fortnightly" Then
            Me.cmbDocPP.SelectedIndex = 1
        ElseIf strDocPayPeriod = "Monthly" Then
            Me.cmbDocPP.SelectedIndex = 2
        ElseIf strDocPayPeriod = "Quarterly" Then
            Me.cmbDocPP.SelectedIndex = 3
        ElseIf strDocPayPeriod = "6 Monthly" Then
            Me.cmbDocPP.SelectedIndex = 4
        ElseIf strDocPayPeriod = "Annually" Then
            Me.cmbDocPP.SelectedIndex = 5
        ElseIf strDocPayPeriod = "" Then
            Me.cmbDocPP.SelectedIndex = 0
        End If

        ' The dentist combo uses the same six-way mapping as the doctor combo, with an empty value
        ' defaulting to index 0.
        If strDentistPayPeriod = "Weekly" Then
            Me.cmbDentistPP.SelectedIndex = 0
        ElseIf strDentistPayPeriod = "Fortnightly" Then
            Me.cmbDentistPP.SelectedIndex = 1
        ElseIf strDentistPayPeriod = "Monthly" Then
            Me.cmbDentistPP.SelectedIndex = 2
        ElseIf strDentistPayPeriod = "Quarterly" Then
            Me.cmbDentistPP.SelectedIndex = 3
        ElseIf strDentistPayPeriod = "6 Monthly" Then
            Me.cmbDentistPP.SelectedIndex = 4
        ElseIf strDentistPayPeriod = "Annually" Then
            Me.cmbDentistPP.SelectedIndex = 5
        ElseIf strDentistPayPeriod = "" Then
            Me.cmbDentistPP.SelectedIndex = 0
        End If

        ' The optometrist pay period is mapped the same way; a value such as "Annually" selects
        ' index 5.
        If strOptometristPayPeriod = "Weekly" Then
            Me.cmbOptometristPP.SelectedIndex = 0
        ElseIf strOptometristPayPeriod = "Fortnightly" Then
            Me.cmbOptometristPP.SelectedIndex = 1
        ElseIf strOptometristPayPeriod = "Monthly" Then
            Me.cmbOptometristPP.SelectedIndex = 2
        ElseIf strOptometristPayPeriod = "Quarterly" Then
            Me.cmbOptometristPP.SelectedIndex = 3
        ElseIf strOptometristPayPeriod = "6 Monthly" Then
            Me.cmbOptometristPP.SelectedIndex = 4
        ElseIf strOptometristPayPeriod = "Annually" Then
            Me.cmbOptometristPP.SelectedIndex = 5
        ElseIf strOptometristPayPeriod = "" Then
            Me.cmbOptometristPP.SelectedIndex = 0
        End If

        ' The specialist pay period uses the same mapping; "Fortnightly" selects index 1.
        If strSpecialistPayPeriod = "Weekly" Then
            Me.cmbSpecialistPP.SelectedIndex = 0
        ElseIf strSpecialistPayPeriod = "Fortnightly" Then
            Me.cmbSpecialistPP.SelectedIndex = 1
        ElseIf strSpecialistPayPeriod = "Monthly" Then
            Me.cmbSpecialistPP.SelectedIndex = 2
        ElseIf strSpecialistPayPeriod = "Quarterly" Then
            Me.cmbSpecialistPP.SelectedIndex = 3
        ElseIf strSpecialistPayPeriod = "6 Monthly" Then
            Me.cmbSpecialistPP.SelectedIndex = 4
        ElseIf strSpecialistPayPeriod = "Annually" Then
            Me.cmbSpecialistPP.SelectedIndex = 5
        ElseIf strSpecialistPayPeriod = "" Then
            Me.cmbSpecialistPP.SelectedIndex = 0
        End If

        ' The pharmacy pay period uses the same mapping; "6 Monthly" must match exactly, including
        ' the space, to select index 4.
        If strPharmacyPayPeriod = "Weekly" Then
            Me.cmbPharmacyPP.SelectedIndex = 0
        ElseIf strPharmacyPayPeriod = "Fortnightly" Then
            Me.cmbPharmacyPP.SelectedIndex = 1
        ElseIf strPharmacyPayPeriod = "Monthly" Then
            Me.cmbPharmacyPP.SelectedIndex = 2
        ElseIf strPharmacyPayPeriod = "Quarterly" Then
            Me.cmbPharmacyPP.SelectedIndex = 3
        ElseIf strPharmacyPayPeriod = "6 Monthly" Then
            Me.cmbPharmacyPP.SelectedIndex = 4
        ElseIf strPharmacyPayPeriod = "Annually" Then
            Me.cmbPharmacyPP.SelectedIndex = 5
        ElseIf strPharmacyPayPeriod = "" Then
            Me.cmbPharmacyPP.SelectedIndex = 0
        End If

        ' The first custom category's pay period is mapped the same way, independently of whether
        ' its name text box was filled.
        If strHealthCustCatOnePayPeriod = "Weekly" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 0
        ElseIf strHealthCustCatOnePayPeriod = "Fortnightly" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 1
        ElseIf strHealthCustCatOnePayPeriod = "Monthly" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 2
        ElseIf strHealthCustCatOnePayPeriod = "Quarterly" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 3
        ElseIf strHealthCustCatOnePayPeriod = "6 Monthly" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 4
        ElseIf strHealthCustCatOnePayPeriod = "Annually" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 5
        ElseIf strHealthCustCatOnePayPeriod = "" Then
            Me.cmbHealthCustCatOnePP.SelectedIndex = 0
        End If

        ' The second custom category's pay period follows the same mapping; an unknown value keeps
        ' the combo's current selection.
        If strHealthCustCatTwoPayPeriod = "Weekly" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 0
        ElseIf strHealthCustCatTwoPayPeriod = "Fortnightly" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 1
        ElseIf strHealthCustCatTwoPayPeriod = "Monthly" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 2
        ElseIf strHealthCustCatTwoPayPeriod = "Quarterly" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 3
        ElseIf strHealthCustCatTwoPayPeriod = "6 Monthly" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 4
        ElseIf strHealthCustCatTwoPayPeriod = "Annually" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 5
        ElseIf strHealthCustCatTwoPayPeriod = "" Then
            Me.cmbHealthCustCatTwoPP.SelectedIndex = 0
        End If

        ' Reached after every mapping block has run, whether or not the hashtable held any data.
        Return True

    End Function
End Class
