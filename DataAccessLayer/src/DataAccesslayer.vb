' Reads and writes a household budget kept in a Jet (Access) database file named BB.mdb in the
' application's base directory, with one fixed row per category table. Each populate method opens
' its own connection, selects the row whose ID is 1 from one table, copies every selected column
' into a new Hashtable keyed by the column name, and closes the reader and connection in a Finally
' block. Each save method builds a single UPDATE string for that same row, passing numbers through
' SqlNumber and text through EscapeText, stamps the table's date column with today's date and
' executes it. The only state the methods share is the connection string, so they can be called in
' any order. A save only changes a row that already exists.
Imports System.Data.OleDb

''' <summary>
''' Holds no open connection between calls. Every public method creates, opens and closes its own
''' OleDbConnection from dbConnectionString, so one instance can be kept and reused for any sequence
''' of loads and saves.
''' </summary>
Public Class DataAccesslayer

    ''' <summary>
    ''' Built when the instance is constructed by calling AppPath, so the database is looked for in
    ''' the application domain's base directory rather than the current working directory. The field
    ''' is public and is read again by every method when it creates its connection, so assigning a
    ''' different string before a call redirects that call. The Jet 4.0 OLE DB provider named here
    ''' is available only to 32-bit processes.
    ''' </summary>
    Public dbConnectionString As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;DATA SOURCE=" & AppPath() & "\BB.mdb"


    ''' <summary>
    ''' Returns the application domain's base directory, which is where BB.mdb is expected. The
    ''' result is assigned to the function name, which is Visual Basic's implicit return variable,
    ''' instead of being returned with Return.
    ''' </summary>
    Public Function AppPath() As String
        AppPath = AppDomain.CurrentDomain.BaseDirectory()

    End Function

    ''' <summary>
    ''' Doubles every single quote so a text value can sit inside a '...' literal in the UPDATE
    ''' strings. For example, Kid's becomes Kid''s, which Jet reads back as Kid's with one
    ''' apostrophe. Every text argument of the save methods goes through here, and the surrounding
    ''' quotes are added by the caller's string fragments, not by this function.
    ''' </summary>
    Private Function EscapeText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Formats a Decimal with the invariant culture, so the SQL gets a period as the decimal point
    ''' and no thousands separator whatever the user's regional settings. For 1234.5D it yields
    ''' 1234.5. Under a culture whose decimal separator is a comma, a plain ToString would give
    ''' 1234,5, which inside a SET list would read as two separate items. Decimal keeps its scale,
    ''' so 12.50D is written as 12.50.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Decimal) As String
        Return value.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function


#Region "populate data fuctions"


#Region "populate HOME data fucntion"

    ''' <summary>
    ''' Loads the home-expenses row with HomeID 1 into a Hashtable of 46 entries: value, pay period
    ''' and subtotal for each of 15 home categories, plus HomeDate. Keys are the exact column names,
    ''' and Hashtable lookups are case-sensitive by default, so callers must use these spellings.
    ''' Looking up a key that was never added returns Nothing.
    ''' </summary>
    Public Function populateHomeDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Created before the query runs, so the method returns an empty table rather than Nothing
        ' when no row with HomeID 1 exists.
        Dim HomeDataHash As New Hashtable

        ' Each call gets a fresh connection from the current value of dbConnectionString; the
        ' connection is never stored on the instance.
        conn = New OleDbConnection(dbConnectionString)

        ' Opened outside the Try, so a failure to open, for example when BB.mdb is not in the base
        ' directory, propagates straight to the caller. Nothing needs closing in that case because
        ' the open never succeeded.
        conn.Open()

        ' Left unassigned until ExecuteReader succeeds. The Finally checks it for Nothing because
        ' an exception from ExecuteReader reaches the Finally before any reader exists.
        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand

        ' Every column named here is read again by name below, and the two lists are kept in step
        ' by hand. Adding a column means changing both. A name read below that is missing from
        ' this list makes the reader's indexer throw IndexOutOfRangeException. The WHERE clause
        ' pins the query to the single row with HomeID 1.
        cmd = New OleDbCommand("SELECT HomeMortgageOrRentValue, HomeMortgageOrRentPayPeriod, HomeMortgageOrRentSubTotal, HomeCouncilRatesValue, HomeCouncilRatesPayPeriod, " & _
                               "HomeCouncilRatesSubTotal, HomeWaterValue, HomeWaterPayPeriod, HomeWaterSubTotal, HomeSewageValue, HomeSewagePayPeriod, HomeSewageSubTotal, " & _
                               "HomeRefuseValue, HomeRefusePayPeriod, HomeRefuseSubTotal, HomeElectricityValue, HomeElectricityPayPeriod, HomeElectricitySubTotal, HomeGasValue," & _
                               " HomeGasPayPeriod, HomeGasSubTotal, HomeHomePhoneValue, HomeHomePhonePayPeriod, HomeHomePhoneSubTotal, HomeMobilePhoneValue, " & _
                               "HomeMobilePhonePayPeriod, HomeMobilePhoneSubTotal, HomeMobilePhonePartnerValue, HomeMobilePhonePartnerPayPeriod, HomeMobilePhonePartnerSubTotal, " & _
                               "HomeBodyCorpOrMaintenanceValue, HomeBodyCorpOrMaintenancePayPeriod, HomeBodyCorpOrMaintenanceSubTotal, HomeRenovationsValue," & _
                               " HomeRenovationsPayPeriod, HomeRenovationsSubTotal, HomeFurnitureOrAppliancesValue, HomeFurnitureOrAppliancesPayPeriod, HomeFurnitureOrAppliancesSubTotal," & _
                               " HomeInsuranceValue, HomeInsurancePayPeriod, HomeInsuranceSubTotal, HomeGardenValue, HomeGardenPayPeriod, HomeGardenSubTotal, HomeDate FROM tblHome where HomeID=1", conn)

        ' Everything from here on runs under the Finally, so the connection opened above is closed
        ' even if the query or any read fails.
        Try
        ' Runs the SELECT on the connection opened above. The reader holds that connection busy
        ' until it is closed in the Finally.
        rdr = cmd.ExecuteReader()


        ' The body runs once per matching row. With no matching row it never runs and the empty
        ' table is returned. If a second row ever matched, its first Add would throw
        ' ArgumentException, because Hashtable.Add refuses a key that is already present.
        While rdr.Read() = True


            ' Values are stored boxed, exactly as the provider returns them. A NULL column arrives
            ' as DBNull.Value rather than Nothing, so callers must test for DBNull before
            ' converting a value.
            HomeDataHash.Add("HomeMortgageOrRentValue", rdr("HomeMortgageOrRentValue"))
            HomeDataHash.Add("HomeMortgageOrRentPayPeriod", rdr("HomeMortgageOrRentPayPeriod"))
            HomeDataHash.Add("HomeMortgageOrRentSubTotal", rdr("HomeMortgageOrRentSubTotal"))

            ' Each category contributes the same three keys, Value, PayPeriod and SubTotal, which
            ' match the three arguments per category that saveHomeData takes.
            HomeDataHash.Add("HomeCouncilRatesValue", rdr("HomeCouncilRatesValue"))
            HomeDataHash.Add("HomeCouncilRatesPayPeriod", rdr("HomeCouncilRatesPayPeriod"))
            HomeDataHash.Add("HomeCouncilRatesSubTotal", rdr("HomeCouncilRatesSubTotal"))

            HomeDataHash.Add("HomeWaterValue", rdr("HomeWaterValue"))
            HomeDataHash.Add("HomeWaterPayPeriod", rdr("HomeWaterPayPeriod"))
            HomeDataHash.Add("HomeWaterSubTotal", rdr("HomeWaterSubTotal"))

            HomeDataHash.Add("HomeSewageValue", rdr("HomeSewageValue"))
            HomeDataHash.Add("HomeSewagePayPeriod", rdr("HomeSewagePayPeriod"))
            HomeDataHash.Add("HomeSewageSubTotal", rdr("HomeSewageSubTotal"))

            HomeDataHash.Add("HomeRefuseValue", rdr("HomeRefuseValue"))
            HomeDataHash.Add("HomeRefusePayPeriod", rdr("HomeRefusePayPeriod"))
            HomeDataHash.Add("HomeRefuseSubTotal", rdr("HomeRefuseSubTotal"))

            HomeDataHash.Add("HomeElectricityValue", rdr("HomeElectricityValue"))
            HomeDataHash.Add("HomeElectricityPayPeriod", rdr("HomeElectricityPayPeriod"))
            HomeDataHash.Add("HomeElectricitySubTotal", rdr("HomeElectricitySubTotal"))

            HomeDataHash.Add("HomeGasValue", rdr("HomeGasValue"))
            HomeDataHash.Add("HomeGasPayPeriod", rdr("HomeGasPayPeriod"))
            HomeDataHash.Add("HomeGasSubTotal", rdr("HomeGasSubTotal"))

            HomeDataHash.Add("HomeHomePhoneValue", rdr("HomeHomePhoneValue"))
            HomeDataHash.Add("HomeHomePhonePayPeriod", rdr("HomeHomePhonePayPeriod"))
            HomeDataHash.Add("HomeHomePhoneSubTotal", rdr("HomeHomePhoneSubTotal"))

            HomeDataHash.Add("HomeMobilePhoneValue", rdr("HomeMobilePhoneValue"))
            HomeDataHash.Add("HomeMobilePhonePayPeriod", rdr("HomeMobilePhonePayPeriod"))
            HomeDataHash.Add("HomeMobilePhoneSubTotal", rdr("HomeMobilePhoneSubTotal"))

            ' The partner mobile phone is a separate category from HomeMobilePhone, with its own
            ' three columns and keys.
            HomeDataHash.Add("HomeMobilePhonePartnerValue", rdr("HomeMobilePhonePartnerValue"))
            HomeDataHash.Add("HomeMobilePhonePartnerPayPeriod", rdr("HomeMobilePhonePartnerPayPeriod"))
            HomeDataHash.Add("HomeMobilePhonePartnerSubTotal", rdr("HomeMobilePhonePartnerSubTotal"))

            HomeDataHash.Add("HomeBodyCorpOrMaintenanceValue", rdr("HomeBodyCorpOrMaintenanceValue"))
            HomeDataHash.Add("HomeBodyCorpOrMaintenancePayPeriod", rdr("HomeBodyCorpOrMaintenancePayPeriod"))
            HomeDataHash.Add("HomeBodyCorpOrMaintenanceSubTotal", rdr("HomeBodyCorpOrMaintenanceSubTotal"))

            HomeDataHash.Add("HomeRenovationsValue", rdr("HomeRenovationsValue"))
            HomeDataHash.Add("HomeRenovationsPayPeriod", rdr("HomeRenovationsPayPeriod"))
            HomeDataHash.Add("HomeRenovationsSubTotal", rdr("HomeRenovationsSubTotal"))

            HomeDataHash.Add("HomeFurnitureOrAppliancesValue", rdr("HomeFurnitureOrAppliancesValue"))
            HomeDataHash.Add("HomeFurnitureOrAppliancesPayPeriod", rdr("HomeFurnitureOrAppliancesPayPeriod"))
            HomeDataHash.Add("HomeFurnitureOrAppliancesSubTotal", rdr("HomeFurnitureOrAppliancesSubTotal"))

            HomeDataHash.Add("HomeInsuranceValue", rdr("HomeInsuranceValue"))
            HomeDataHash.Add("HomeInsurancePayPeriod", rdr("HomeInsurancePayPeriod"))
            HomeDataHash.Add("HomeInsuranceSubTotal", rdr("HomeInsuranceSubTotal"))

            HomeDataHash.Add("HomeGardenValue", rdr("HomeGardenValue"))
            HomeDataHash.Add("HomeGardenPayPeriod", rdr("HomeGardenPayPeriod"))
            HomeDataHash.Add("HomeGardenSubTotal", rdr("HomeGardenSubTotal"))

            ' HomeDate holds the date that the last saveHomeData call wrote, which is the calendar
            ' day of that save.
            HomeDataHash.Add("HomeDate", rdr("HomeDate"))


        End While

        Finally
            ' Closes the reader before the connection, and only if ExecuteReader got far enough to
            ' create one.
            If rdr IsNot Nothing Then rdr.Close()
            ' Runs whether or not reading threw, so a failed load does not leave the database file
            ' open. Any exception still propagates to the caller after this line.
            conn.Close()
        End Try

        ' Reached only when no exception occurred. Each call builds and returns a new table, so
        ' changes a caller makes to it do not affect later loads.
        Return HomeDataHash

    End Function
#End Region

#Region "populate FINANCIAL data"

    ''' <summary>
    ''' Loads the tblFinancial row with FinanID 1 into a new Hashtable of 30 entries. These are
    ''' value, pay period and subtotal for seven fixed categories, then name, value, pay period and
    ''' subtotal for two custom categories, and FinanDate. It follows the same open, read and close
    ''' pattern as populateHomeDataTab, with the same outcomes for no row or a repeated row.
    ''' </summary>
    Public Function populateFinancialDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Returned empty if the query finds no row with FinanID 1.
        Dim publicFinancialHash As Hashtable = New Hashtable

        conn = New OleDbConnection(dbConnectionString)

        ' As in the other loaders, the open happens before the Try, so an open failure leaves
        ' nothing to clean up.
        conn.Open()

        ' Stays Nothing if ExecuteReader throws, which is why the Finally tests it before closing.
        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand

        ' The column list and the Add calls below must stay in step. The two custom categories
        ' carry an extra Name column, so they have four fields each instead of three.
        cmd = New OleDbCommand("SELECT FinanPersonalLoansValue, FinanPersonalLoansPayPeriod, FinanPersonalLoansSubTotal, FinanCreditCardsValue, FinanCreditCardsPayPeriod, FinanCreditCardsSubTotal, " & _
                               "FinanBankFeesAndChargesValue, FinanBankFeesAndChargesPayPeriod, FinanBankFeesAndChargesSubTotal, FinanSelfTaxValue, FinanSelfTaxPayPeriod, FinanSelfTaxSubTotal, " & _
                               "FinanSelfInsuranceValue, FinanSelfInsurancePayPeriod, FinanSelfInsuranceSubTotal, FinanPartnerTaxValue, FinanPartnerTaxPayPeriod, FinanPartnerTaxSubTotal, " & _
                               "FinanPartnerInsuranceValue, FinanPartnerInsurancePayPeriod, FinanPartnerInsuranceSubTotal, FinanCustOneName, FinanCustOneValue, FinanCustOnePayPeriod, " & _
                               "FinanCustOneSubTotal, FinanCustTwoName, FinanCustTwoValue, FinanCustTwoPayPeriod, FinanCustTwoSubTotal, FinanDate FROM tblFinancial where FinanID=1", conn)

        Try
        ' Executed inside the Try, so the Finally closes the connection if the query fails, for
        ' example because a column named above does not exist in tblFinancial.
        rdr = cmd.ExecuteReader()

        ' Only the single row with FinanID 1 is expected. A second matching row would make the
        ' first repeated Add throw ArgumentException.
        While rdr.Read() = True


            ' Keys carry the Finan prefix of the column names. Callers must use that prefix even
            ' though saveFinancialData's parameter names leave it off.
            publicFinancialHash.Add("FinanPersonalLoansValue", rdr("FinanPersonalLoansValue"))
            publicFinancialHash.Add("FinanPersonalLoansPayPeriod", rdr("FinanPersonalLoansPayPeriod"))
            publicFinancialHash.Add("FinanPersonalLoansSubTotal", rdr("FinanPersonalLoansSubTotal"))

            publicFinancialHash.Add("FinanCreditCardsValue", rdr("FinanCreditCardsValue"))
            publicFinancialHash.Add("FinanCreditCardsPayPeriod", rdr("FinanCreditCardsPayPeriod"))
            publicFinancialHash.Add("FinanCreditCardsSubTotal", rdr("FinanCreditCardsSubTotal"))

            publicFinancialHash.Add("FinanBankFeesAndChargesValue", rdr("FinanBankFeesAndChargesValue"))
            publicFinancialHash.Add("FinanBankFeesAndChargesPayPeriod", rdr("FinanBankFeesAndChargesPayPeriod"))
            publicFinancialHash.Add("FinanBankFeesAndChargesSubTotal", rdr("FinanBankFeesAndChargesSubTotal"))

            ' Tax and insurance are split into Self and Partner categories, giving four separate
            ' triples of keys.
            publicFinancialHash.Add("FinanSelfTaxValue", rdr("FinanSelfTaxValue"))
            publicFinancialHash.Add("FinanSelfTaxPayPeriod", rdr("FinanSelfTaxPayPeriod"))
            publicFinancialHash.Add("FinanSelfTaxSubTotal", rdr("FinanSelfTaxSubTotal"))

            publicFinancialHash.Add("FinanSelfInsuranceValue", rdr("FinanSelfInsuranceValue"))
            publicFinancialHash.Add("FinanSelfInsurancePayPeriod", rdr("FinanSelfInsurancePayPeriod"))
            publicFinancialHash.Add("FinanSelfInsuranceSubTotal", rdr("FinanSelfInsuranceSubTotal"))

            publicFinancialHash.Add("FinanPartnerTaxValue", rdr("FinanPartnerTaxValue"))
            publicFinancialHash.Add("FinanPartnerTaxPayPeriod", rdr("FinanPartnerTaxPayPeriod"))
            publicFinancialHash.Add("FinanPartnerTaxSubTotal", rdr("FinanPartnerTaxSubTotal"))

            publicFinancialHash.Add("FinanPartnerInsuranceValue", rdr("FinanPartnerInsuranceValue"))
            publicFinancialHash.Add("FinanPartnerInsurancePayPeriod", rdr("FinanPartnerInsurancePayPeriod"))
            publicFinancialHash.Add("FinanPartnerInsuranceSubTotal", rdr("FinanPartnerInsuranceSubTotal"))

            ' The custom name is stored text. It reads back with single apostrophes, because the
            ' doubled quotes EscapeText puts in the UPDATE literal are an escape and not part of
            ' the stored value.
            publicFinancialHash.Add("FinanCustOneName", rdr("FinanCustOneName"))
            publicFinancialHash.Add("FinanCustOneValue", rdr("FinanCustOneValue"))
            publicFinancialHash.Add("FinanCustOnePayPeriod", rdr("FinanCustOnePayPeriod"))
            publicFinancialHash.Add("FinanCustOneSubTotal", rdr("FinanCustOneSubTotal"))

            publicFinancialHash.Add("FinanCustTwoName", rdr("FinanCustTwoName"))
            publicFinancialHash.Add("FinanCustTwoValue", rdr("FinanCustTwoValue"))
            publicFinancialHash.Add("FinanCustTwoPayPeriod", rdr("FinanCustTwoPayPeriod"))
            publicFinancialHash.Add("FinanCustTwoSubTotal", rdr("FinanCustTwoSubTotal"))

            ' FinanDate is the day of the most recent saveFinancialData call.
            publicFinancialHash.Add("FinanDate", rdr("FinanDate"))

        End While

        Finally
            ' Same cleanup order as the other loaders: the reader first, when one was created,
            ' then the connection, on both success and failure.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call. An empty table means no row with FinanID 1 was found.
        Return publicFinancialHash

    End Function
#End Region

#Region "populate personal data"

    ''' <summary>
    ''' Loads the tblPersonal row with PersonalID 1 into 27 entries. These are six Self and Partner
    ''' category triples, two custom categories with names, and PersonalDate. Keys mirror the column
    ''' names, which put Self or Partner after the category, as in PersonalHairCareSelfValue; this
    ''' differs from the argument names savePersonalData uses.
    ''' </summary>
    Public Function populatePersonalDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Created before the query, so a missing row yields an empty table rather than Nothing.
        Dim publicPersonalHash As Hashtable = New Hashtable


        conn = New OleDbConnection(dbConnectionString)

        ' Opened before the Try. If opening fails, the exception leaves the method before any
        ' reader or Finally is involved.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand


        ' Lists 27 columns in the order they are read below. The order only matters for keeping
        ' the two lists easy to compare, because each value is fetched by name.
        cmd = New OleDbCommand("SELECT PersonalClothingAndShoesSelfValue, PersonalClothingAndShoesSelfPayPeriod, PersonalClothingAndShoesSelfSubTotal, PersonalClothingAndShoesPartnerValue, " & _
                               "PersonalClothingAndShoesPartnerPayPeriod, PersonalClothingAndShoesPartnerSubTotal, PersonalHairCareSelfValue, PersonalHairCareSelfPayPeriod, " & _
                               "PersonalHairCareSelfSubTotal, PersonalHairCarePartnerValue, PersonalHairCarePartnerPayPeriod, PersonalHairCarePartnerSubTotal, PersonalToiletriesSelfValue, " & _
                               "PersonalToiletriesSelfPayPeriod, PersonalToiletriesSelfSubTotal, PersonalToiletriesPartnerValue, PersonalToiletriesPartnerPayPeriod, " & _
                               "PersonalToiletriesPartnerSubTotal, PersonalCustCatOneName, PersonalCustCatOneValue, PersonalCustCatOnePayPeriod, PersonalCustCatOneSubTotal, " & _
                               "PersonalCustCatTwoName, PersonalCustCatTwoValue, PersonalCustCatTwoPayPeriod, PersonalCustCatTwoSubTotal, PersonalDate FROM tblPersonal where PersonalID=1", conn)

        Try
        ' The query runs here. If it throws, rdr stays Nothing and the Finally skips closing it.
        rdr = cmd.ExecuteReader()

        ' Runs at most once for the single PersonalID 1 row. A duplicate row would hit
        ' Hashtable.Add with an existing key and throw.
        While rdr.Read() = True


            ' Clothing and shoes, hair care and toiletries each come as a Self triple followed by
            ' a Partner triple.
            publicPersonalHash.Add("PersonalClothingAndShoesSelfValue", rdr("PersonalClothingAndShoesSelfValue"))
            publicPersonalHash.Add("PersonalClothingAndShoesSelfPayPeriod", rdr("PersonalClothingAndShoesSelfPayPeriod"))
            publicPersonalHash.Add("PersonalClothingAndShoesSelfSubTotal", rdr("PersonalClothingAndShoesSelfSubTotal"))

            publicPersonalHash.Add("PersonalClothingAndShoesPartnerValue", rdr("PersonalClothingAndShoesPartnerValue"))
            publicPersonalHash.Add("PersonalClothingAndShoesPartnerPayPeriod", rdr("PersonalClothingAndShoesPartnerPayPeriod"))
            publicPersonalHash.Add("PersonalClothingAndShoesPartnerSubTotal", rdr("PersonalClothingAndShoesPartnerSubTotal"))

            publicPersonalHash.Add("PersonalHairCareSelfValue", rdr("PersonalHairCareSelfValue"))
            publicPersonalHash.Add("PersonalHairCareSelfPayPeriod", rdr("PersonalHairCareSelfPayPeriod"))
            publicPersonalHash.Add("PersonalHairCareSelfSubTotal", rdr("PersonalHairCareSelfSubTotal"))

            publicPersonalHash.Add("PersonalHairCarePartnerValue", rdr("PersonalHairCarePartnerValue"))
            publicPersonalHash.Add("PersonalHairCarePartnerPayPeriod", rdr("PersonalHairCarePartnerPayPeriod"))
            publicPersonalHash.Add("PersonalHairCarePartnerSubTotal", rdr("PersonalHairCarePartnerSubTotal"))

            publicPersonalHash.Add("PersonalToiletriesSelfValue", rdr("PersonalToiletriesSelfValue"))
            publicPersonalHash.Add("PersonalToiletriesSelfPayPeriod", rdr("PersonalToiletriesSelfPayPeriod"))
            publicPersonalHash.Add("PersonalToiletriesSelfSubTotal", rdr("PersonalToiletriesSelfSubTotal"))

            publicPersonalHash.Add("PersonalToiletriesPartnerValue", rdr("PersonalToiletriesPartnerValue"))
            publicPersonalHash.Add("PersonalToiletriesPartnerPayPeriod", rdr("PersonalToiletriesPartnerPayPeriod"))
            publicPersonalHash.Add("PersonalToiletriesPartnerSubTotal", rdr("PersonalToiletriesPartnerSubTotal"))

            ' Custom categories add a Name key in front of the usual three.
            publicPersonalHash.Add("PersonalCustCatOneName", rdr("PersonalCustCatOneName"))
            publicPersonalHash.Add("PersonalCustCatOneValue", rdr("PersonalCustCatOneValue"))
            publicPersonalHash.Add("PersonalCustCatOnePayPeriod", rdr("PersonalCustCatOnePayPeriod"))
            publicPersonalHash.Add("PersonalCustCatOneSubTotal", rdr("PersonalCustCatOneSubTotal"))

            publicPersonalHash.Add("PersonalCustCatTwoName", rdr("PersonalCustCatTwoName"))
            publicPersonalHash.Add("PersonalCustCatTwoValue", rdr("PersonalCustCatTwoValue"))
            publicPersonalHash.Add("PersonalCustCatTwoPayPeriod", rdr("PersonalCustCatTwoPayPeriod"))
            publicPersonalHash.Add("PersonalCustCatTwoSubTotal", rdr("PersonalCustCatTwoSubTotal"))

            ' PersonalDate is today's date as of the last savePersonalData call.
            publicPersonalHash.Add("PersonalDate", rdr("PersonalDate"))


        End While

        Finally
            ' Releases the reader, then the connection, even when a read throws partway through
            ' filling the table.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' Returns the filled table, or an empty one when the row is absent.
        Return publicPersonalHash

    End Function
#End Region

#Region "populates entertainment data"

    ''' <summary>
    ''' Loads the tblEntertainment row with EntID 1 into 27 entries: six fixed category triples, two
    ''' custom categories with names, and EntDate. Unlike most tables, the fixed keys carry no table
    ''' prefix, for example RestaurantsAndBarsValue, while the custom keys use EntCustomCat and the
    ''' date is EntDate. A caller therefore cannot build every key from one prefix.
    ''' </summary>
    Public Function populateEntertainmentDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty if no row with EntID 1 exists.
        Dim publicEntertainmentHash As Hashtable = New Hashtable

        conn = New OleDbConnection(dbConnectionString)

        ' An open failure propagates directly, since it happens before the Try.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand

        ' The same 27 names must appear both here and in the Add calls below.
        cmd = New OleDbCommand("SELECT RestaurantsAndBarsValue, RestaurantsAndBarsPayPeriod, RestaurantsAndBarsSubTotal, ConcertsAndTheatersValue, ConcertsAndTheatersPayPeriod, " & _
                               "ConcertsAndTheatersSubTotal, MoviesAndVideosValue, MoviesAndVideosPayPeriod, MoviesAndVideosSubTotal, CDAndDVDValue, CDAndDVDPayPeriod, CDAndDVDSubTotal, " & _
                               "SportsFitnessValue, SportsFitnessPayPeriod, SportsFitnessSubTotal, ClubsHobbiesValue, ClubsHobbiesPayPeriod, ClubsHobbiesSubTotal, EntCustomCatOneName," & _
                               " EntCustomCatOneValue, EntCustomCatOnePayPeriod, EntCustomCatOneSubTotal, EntCustomCatTwoName, EntCustomCatTwoValue, EntCustomCatTwoPayPeriod, " & _
                               "EntCustomCatTwoSubTotal, EntDate FROM tblEntertainment where EntID=1", conn)

        Try
        ' Inside the Try, so a failing query still closes the connection.
        rdr = cmd.ExecuteReader()

        ' The WHERE clause limits this to the EntID 1 row. A second match would make the repeated
        ' Add throw.
        While rdr.Read() = True


            ' The stored value is whatever type the provider returns for the column. DBNull
            ' appears for NULL.
            publicEntertainmentHash.Add("RestaurantsAndBarsValue", rdr("RestaurantsAndBarsValue"))
            publicEntertainmentHash.Add("RestaurantsAndBarsPayPeriod", rdr("RestaurantsAndBarsPayPeriod"))
            publicEntertainmentHash.Add("RestaurantsAndBarsSubTotal", rdr("RestaurantsAndBarsSubTotal"))

            publicEntertainmentHash.Add("ConcertsAndTheatersValue", rdr("ConcertsAndTheatersValue"))
            publicEntertainmentHash.Add("ConcertsAndTheatersPayPeriod", rdr("ConcertsAndTheatersPayPeriod"))
            publicEntertainmentHash.Add("ConcertsAndTheatersSubTotal", rdr("ConcertsAndTheatersSubTotal"))

            publicEntertainmentHash.Add("MoviesAndVideosValue", rdr("MoviesAndVideosValue"))
            publicEntertainmentHash.Add("MoviesAndVideosPayPeriod", rdr("MoviesAndVideosPayPeriod"))
            publicEntertainmentHash.Add("MoviesAndVideosSubTotal", rdr("MoviesAndVideosSubTotal"))

            ' CD and DVD keys are spelled CDAndDVD, matching the column names rather than the
            ' CDsDVDs argument names of saveEnterData.
            publicEntertainmentHash.Add("CDAndDVDValue", rdr("CDAndDVDValue"))
            publicEntertainmentHash.Add("CDAndDVDPayPeriod", rdr("CDAndDVDPayPeriod"))
            publicEntertainmentHash.Add("CDAndDVDSubTotal", rdr("CDAndDVDSubTotal"))

            publicEntertainmentHash.Add("SportsFitnessValue", rdr("SportsFitnessValue"))
            publicEntertainmentHash.Add("SportsFitnessPayPeriod", rdr("SportsFitnessPayPeriod"))
            publicEntertainmentHash.Add("SportsFitnessSubTotal", rdr("SportsFitnessSubTotal"))

            publicEntertainmentHash.Add("ClubsHobbiesValue", rdr("ClubsHobbiesValue"))
            publicEntertainmentHash.Add("ClubsHobbiesPayPeriod", rdr("ClubsHobbiesPayPeriod"))
            publicEntertainmentHash.Add("ClubsHobbiesSubTotal", rdr("ClubsHobbiesSubTotal"))

            ' Custom categories have a Name key in addition to the value, pay period and subtotal.
            publicEntertainmentHash.Add("EntCustomCatOneName", rdr("EntCustomCatOneName"))
            publicEntertainmentHash.Add("EntCustomCatOneValue", rdr("EntCustomCatOneValue"))
            publicEntertainmentHash.Add("EntCustomCatOnePayPeriod", rdr("EntCustomCatOnePayPeriod"))
            publicEntertainmentHash.Add("EntCustomCatOneSubTotal", rdr("EntCustomCatOneSubTotal"))

            publicEntertainmentHash.Add("EntCustomCatTwoName", rdr("EntCustomCatTwoName"))
            publicEntertainmentHash.Add("EntCustomCatTwoValue", rdr("EntCustomCatTwoValue"))
            publicEntertainmentHash.Add("EntCustomCatTwoPayPeriod", rdr("EntCustomCatTwoPayPeriod"))
            publicEntertainmentHash.Add("EntCustomCatTwoSubTotal", rdr("EntCustomCatTwoSubTotal"))


            ' EntDate is the day saveEnterData last ran.
            publicEntertainmentHash.Add("EntDate", rdr("EntDate"))


        End While

        Finally
            ' Cleanup runs on every path out of the Try: the reader if present, then the
            ' connection.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call. It is empty when the row is missing.
        Return publicEntertainmentHash

    End Function
#End Region

#Region "populate children data"

    ''' <summary>
    ''' Loads the tblChildren row with ChildID 1 into 24 entries: five fixed category triples with
    ''' short unprefixed keys (Cloth, Care, Educ, Sports, Allowances), two custom categories with
    ''' names, and ChildDate.
    ''' </summary>
    Public Function populateChildrenDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty when no row with ChildID 1 exists.
        Dim publicChildrenHash As Hashtable = New Hashtable

        conn = New OleDbConnection(dbConnectionString)

        ' Opened before the Try, as in every loader.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand

        ' The keys read below are exactly these column names. SportsValue here is a different key
        ' from the entertainment table's SportsFitnessValue.
        cmd = New OleDbCommand("SELECT ClothValue, ClothPayPeriod, ClothSubTotal, CareValue, CarePayPeriod, CareSubTotal, EducValue, EducPayPeriod, EducSubTotal, SportsValue, " & _
                               "SportsPayPeriod, SportsSubTotal, AllowancesValue, AllowancesPayPeriod, AllowancesSubTotal, ChildCustCatOneName, ChildCustCatOneValue, " & _
                               "ChildCustCatOnePayPeriod, ChildCustCatOneSubTotal, ChildCustCatTwoName, ChildCustCatTwoValue, ChildCustCatTwoPayPeriod, ChildCustCatTwoSubTotal, ChildDate FROM tblChildren where ChildID=1", conn)

        Try
        ' The reader is created inside the Try, so its failure still leads to the connection being
        ' closed.
        rdr = cmd.ExecuteReader()

        ' At most one pass is expected. A repeated ChildID 1 row would make Add throw on the first
        ' duplicate key.
        While rdr.Read() = True


            ' Values are boxed provider values, with DBNull for NULL columns.
            publicChildrenHash.Add("ClothValue", rdr("ClothValue"))
            publicChildrenHash.Add("ClothPayPeriod", rdr("ClothPayPeriod"))
            publicChildrenHash.Add("ClothSubTotal", rdr("ClothSubTotal"))

            publicChildrenHash.Add("CareValue", rdr("CareValue"))
            publicChildrenHash.Add("CarePayPeriod", rdr("CarePayPeriod"))
            publicChildrenHash.Add("CareSubTotal", rdr("CareSubTotal"))

            publicChildrenHash.Add("EducValue", rdr("EducValue"))
            publicChildrenHash.Add("EducPayPeriod", rdr("EducPayPeriod"))
            publicChildrenHash.Add("EducSubTotal", rdr("EducSubTotal"))

            publicChildrenHash.Add("SportsValue", rdr("SportsValue"))
            publicChildrenHash.Add("SportsPayPeriod", rdr("SportsPayPeriod"))
            publicChildrenHash.Add("SportsSubTotal", rdr("SportsSubTotal"))

            publicChildrenHash.Add("AllowancesValue", rdr("AllowancesValue"))
            publicChildrenHash.Add("AllowancesPayPeriod", rdr("AllowancesPayPeriod"))
            publicChildrenHash.Add("AllowancesSubTotal", rdr("AllowancesSubTotal"))

            ' The two custom categories add a Name key ahead of the usual three.
            publicChildrenHash.Add("ChildCustCatOneName", rdr("ChildCustCatOneName"))
            publicChildrenHash.Add("ChildCustCatOneValue", rdr("ChildCustCatOneValue"))
            publicChildrenHash.Add("ChildCustCatOnePayPeriod", rdr("ChildCustCatOnePayPeriod"))
            publicChildrenHash.Add("ChildCustCatOneSubTotal", rdr("ChildCustCatOneSubTotal"))

            publicChildrenHash.Add("ChildCustCatTwoName", rdr("ChildCustCatTwoName"))
            publicChildrenHash.Add("ChildCustCatTwoValue", rdr("ChildCustCatTwoValue"))
            publicChildrenHash.Add("ChildCustCatTwoPayPeriod", rdr("ChildCustCatTwoPayPeriod"))
            publicChildrenHash.Add("ChildCustCatTwoSubTotal", rdr("ChildCustCatTwoSubTotal"))

            ' ChildDate records the day saveChildrenData last ran.
            publicChildrenHash.Add("ChildDate", rdr("ChildDate"))


        End While

        Finally
            ' The reader is closed first when present, then the connection, whether or not reading
            ' threw.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call.
        Return publicChildrenHash

    End Function
#End Region

#Region "populates transport data"

    ''' <summary>
    ''' Loads the tblTransport row with TransportID 1 into 30 entries: seven fixed category triples,
    ''' two custom categories with names, and TransportDate. Two keys break the Value, PayPeriod,
    ''' SubTotal pattern. The associations pay period is TransportpPAssociations and the repayments
    ''' pay period is TransportRepaymentsPayPeriods, both matching their column names, so callers
    ''' must use these spellings.
    ''' </summary>
    Public Function populateCarDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty if the row with TransportID 1 is missing.
        Dim publicTransportHash As Hashtable = New Hashtable


        conn = New OleDbConnection(dbConnectionString)

        ' An open failure leaves the method before the Try, with nothing to clean up.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand


        ' Lists the two irregular pay period column names exactly as the table defines them. The
        ' same spellings are used in the Add calls below and in saveCarData.
        cmd = New OleDbCommand("SELECT TransportAssociationsValue, TransportpPAssociations, TransportAssociationsSubTotal, TransportRegistrationValue, TransportRegistrationPayPeriod, " & _
                                      "TransportRegistrationSubTotal, TransportInsuranceValue, TransportInsurancePayPeriod, TransportInsuranceSubTotal, TransportMaintenanceValue, " & _
                                      "TransportMaintenancePayPeriod, TransportMaintenanceSubTotal, TransportPetrolAndOilValue, TransportPetrolAndOilPayPeriod, TransportPetrolAndOilSubTotal, " & _
                                      "TransportRepaymentsValue, TransportRepaymentsPayPeriods, TransportRepaymentsSubTotal, TransportPublicValue, TransportPublicPayPeriod, " & _
                                      "TransportPublicSubTotal, TransportCustCatOneName, TransportCustCatOneValue, TransportCustCatOnePayPeriod, " & _
                                      "TransportCustCatOneSubTotal, TransportCustCatTwoName, TransportCustCatTwoValue, TransportCustCatTwoPayPeriod, TransportCustCatTwoSubTotal, TransportDate FROM tblTransport where TransportID = 1", conn)

        Try
        ' Runs inside the Try, so the Finally closes the connection on failure.
        rdr = cmd.ExecuteReader()

        ' Limited to the TransportID 1 row. A second match would make the first repeated Add
        ' throw.
        While rdr.Read() = True


            ' The associations triple is added subtotal first. The order of Add calls has no
            ' effect, because a Hashtable keeps no insertion order.
            publicTransportHash.Add("TransportAssociationsSubTotal", rdr("TransportAssociationsSubTotal"))
            publicTransportHash.Add("TransportpPAssociations", rdr("TransportpPAssociations"))
            publicTransportHash.Add("TransportAssociationsValue", rdr("TransportAssociationsValue"))


            publicTransportHash.Add("TransportRegistrationValue", rdr("TransportRegistrationValue"))
            publicTransportHash.Add("TransportRegistrationPayPeriod", rdr("TransportRegistrationPayPeriod"))
            publicTransportHash.Add("TransportRegistrationSubTotal", rdr("TransportRegistrationSubTotal"))

            publicTransportHash.Add("TransportInsuranceValue", rdr("TransportInsuranceValue"))
            publicTransportHash.Add("TransportInsurancePayPeriod", rdr("TransportInsurancePayPeriod"))
            publicTransportHash.Add("TransportInsuranceSubTotal", rdr("TransportInsuranceSubTotal"))

            publicTransportHash.Add("TransportMaintenanceValue", rdr("TransportMaintenanceValue"))
            publicTransportHash.Add("TransportMaintenancePayPeriod", rdr("TransportMaintenancePayPeriod"))
            publicTransportHash.Add("TransportMaintenanceSubTotal", rdr("TransportMaintenanceSubTotal"))


            publicTransportHash.Add("TransportPetrolAndOilValue", rdr("TransportPetrolAndOilValue"))
            publicTransportHash.Add("TransportPetrolAndOilPayPeriod", rdr("TransportPetrolAndOilPayPeriod"))
            publicTransportHash.Add("TransportPetrolAndOilSubTotal", rdr("TransportPetrolAndOilSubTotal"))

            publicTransportHash.Add("TransportRepaymentsValue", rdr("TransportRepaymentsValue"))
            ' The key ends in PayPeriods, plural, unlike the other pay period keys.
            publicTransportHash.Add("TransportRepaymentsPayPeriods", rdr("TransportRepaymentsPayPeriods"))
            publicTransportHash.Add("TransportRepaymentsSubTotal", rdr("TransportRepaymentsSubTotal"))

            publicTransportHash.Add("TransportPublicValue", rdr("TransportPublicValue"))
            publicTransportHash.Add("TransportPublicPayPeriod", rdr("TransportPublicPayPeriod"))
            publicTransportHash.Add("TransportPublicSubTotal", rdr("TransportPublicSubTotal"))

            ' Custom categories carry a Name key in addition to the usual three.
            publicTransportHash.Add("TransportCustCatOneName", rdr("TransportCustCatOneName"))
            publicTransportHash.Add("TransportCustCatOneValue", rdr("TransportCustCatOneValue"))
            publicTransportHash.Add("TransportCustCatOnePayPeriod", rdr("TransportCustCatOnePayPeriod"))
            publicTransportHash.Add("TransportCustCatOneSubTotal", rdr("TransportCustCatOneSubTotal"))

            publicTransportHash.Add("TransportCustCatTwoName", rdr("TransportCustCatTwoName"))
            publicTransportHash.Add("TransportCustCatTwoValue", rdr("TransportCustCatTwoValue"))
            publicTransportHash.Add("TransportCustCatTwoPayPeriod", rdr("TransportCustCatTwoPayPeriod"))
            publicTransportHash.Add("TransportCustCatTwoSubTotal", rdr("TransportCustCatTwoSubTotal"))

            ' TransportDate is the day of the last saveCarData call.
            publicTransportHash.Add("TransportDate", rdr("TransportDate"))


        End While

        Finally
            ' Reader first, if one exists, then the connection, on success and on failure.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call, empty when the row is absent.
        Return publicTransportHash

    End Function
#End Region

#Region "populate health data"

    ''' <summary>
    ''' Loads the tblHealth row with HealthID 1 into 24 entries: doctor, dentist, optometrist,
    ''' specialist and pharmacy triples, two custom categories with names, and HealthDate.
    ''' </summary>
    Public Function populateHealthDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty if the query finds no row.
        Dim publicHealthHash As Hashtable = New Hashtable


        conn = New OleDbConnection(dbConnectionString)

        ' Opened before the Try, so an open failure goes straight to the caller.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand


        ' The 24 column names here must match the Add calls below one for one.
        cmd = New OleDbCommand("SELECT HealthDoctorValue, HealthDoctorPayPeriod, HealthDoctorSubTotal, HealthDentistValue, HealthDentistPayPeriod, HealthDentistSubTotal, " & _
                               "HealthOptometristValue, HealthOptometristPayPeriod, HealthOptometristSubTotal, HealthSpecialistValue, HealthSpecialistPayPeriod, " & _
                               "HealthSpecialistSubTotal, HealthPharmacyValue, HealthPharmacyPayPeriod, HealthPharmacySubTotal, HealthCustCatOneName, HealthCustCatOneValue, " & _
                               "HealthCustCatOnePayPeriod, HealthCustCatOneSubTotal, HealthCustCatTwoName, HealthCustCatTwoValue, HealthCustCatTwoPayPeriod, " & _
                               "HealthCustCatTwoSubTotal, HealthDate FROM tblHealth where HealthID=1", conn)

        Try
        ' Executed inside the Try, so the Finally releases the connection if the query fails.
        rdr = cmd.ExecuteReader()

        ' One pass for the HealthID 1 row. A duplicate row would throw on the first repeated key.
        While rdr.Read() = True


            ' Each fixed category keeps the Health prefix in its keys.
            publicHealthHash.Add("HealthDoctorValue", rdr("HealthDoctorValue"))
            publicHealthHash.Add("HealthDoctorPayPeriod", rdr("HealthDoctorPayPeriod"))
            publicHealthHash.Add("HealthDoctorSubTotal", rdr("HealthDoctorSubTotal"))

            publicHealthHash.Add("HealthDentistValue", rdr("HealthDentistValue"))
            publicHealthHash.Add("HealthDentistPayPeriod", rdr("HealthDentistPayPeriod"))
            publicHealthHash.Add("HealthDentistSubTotal", rdr("HealthDentistSubTotal"))

            publicHealthHash.Add("HealthOptometristValue", rdr("HealthOptometristValue"))
            publicHealthHash.Add("HealthOptometristPayPeriod", rdr("HealthOptometristPayPeriod"))
            publicHealthHash.Add("HealthOptometristSubTotal", rdr("HealthOptometristSubTotal"))

            publicHealthHash.Add("HealthSpecialistValue", rdr("HealthSpecialistValue"))
            publicHealthHash.Add("HealthSpecialistPayPeriod", rdr("HealthSpecialistPayPeriod"))
            publicHealthHash.Add("HealthSpecialistSubTotal", rdr("HealthSpecialistSubTotal"))

            publicHealthHash.Add("HealthPharmacyValue", rdr("HealthPharmacyValue"))
            publicHealthHash.Add("HealthPharmacyPayPeriod", rdr("HealthPharmacyPayPeriod"))
            publicHealthHash.Add("HealthPharmacySubTotal", rdr("HealthPharmacySubTotal"))

            ' Custom categories have a Name key in addition to the usual three.
            publicHealthHash.Add("HealthCustCatOneName", rdr("HealthCustCatOneName"))
            publicHealthHash.Add("HealthCustCatOneValue", rdr("HealthCustCatOneValue"))
            publicHealthHash.Add("HealthCustCatOnePayPeriod", rdr("HealthCustCatOnePayPeriod"))
            publicHealthHash.Add("HealthCustCatOneSubTotal", rdr("HealthCustCatOneSubTotal"))

            publicHealthHash.Add("HealthCustCatTwoName", rdr("HealthCustCatTwoName"))
            publicHealthHash.Add("HealthCustCatTwoValue", rdr("HealthCustCatTwoValue"))
            publicHealthHash.Add("HealthCustCatTwoPayPeriod", rdr("HealthCustCatTwoPayPeriod"))
            publicHealthHash.Add("HealthCustCatTwoSubTotal", rdr("HealthCustCatTwoSubTotal"))

            ' HealthDate is the date of the last saveHealthData call.
            publicHealthHash.Add("HealthDate", rdr("HealthDate"))


        End While

        Finally
            ' Closes the reader when present, then the connection, on every exit from the Try.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call.
        Return publicHealthHash

    End Function
#End Region

#Region "populates food data"

    ''' <summary>
    ''' Loads the tblFood row with FoodID 1 into 25 entries: supermarket, fruit and vegetables,
    ''' butcher and alcohol triples, three custom categories (one more than the other tables) with
    ''' names, and FoodDate.
    ''' </summary>
    Public Function populateFoodDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty if no row with FoodID 1 is found.
        Dim publicFoodHash As Hashtable = New Hashtable


        conn = New OleDbConnection(dbConnectionString)

        ' Opened before the Try, as in the other loaders.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand


        ' Includes the third custom category's four columns. These must stay in step with the Add
        ' calls and with saveFoodData's 24 arguments.
        cmd = New OleDbCommand("SELECT FoodSuperMarketsValue, FoodSuperMarketsPayPeriod, FoodSuperMarketsSubTotal, FoodFruitAndVegValue, FoodFruitAndVegPayPeriod, " & _
                              "FoodFruitAndVegSubTotal, FoodButcherValue, FoodButcherPayPeriod, FoodButcherSubTotal, FoodAlcoholValue, FoodAlcoholPayPeriod, FoodAlcoholSubTotal, " & _
                              "FoodCustCatOneName, FoodCustCatOneValue, FoodCustCatOnePayPeriod, FoodCustCatOneSubTotal, FoodCustCatTwoName, FoodCustCatTwoValue, FoodCustCatTwoPayPeriod, " & _
                              "FoodCustCatTwoSubTotal, FoodCustCatThreeName, FoodCustCatThreeValue, FoodCustCatThreePayPeriod, FoodCustCatThreeSubTotal, FoodDate " & _
                              "FROM tblFood where FoodID=1", conn)

        Try
        ' Inside the Try, so a failing query still reaches the Finally.
        rdr = cmd.ExecuteReader()

        ' Limited to FoodID 1. A duplicate row would make Add throw ArgumentException.
        While rdr.Read() = True


            ' Keys keep the Food prefix of the column names.
            publicFoodHash.Add("FoodSuperMarketsValue", rdr("FoodSuperMarketsValue"))
            publicFoodHash.Add("FoodSuperMarketsPayPeriod", rdr("FoodSuperMarketsPayPeriod"))
            publicFoodHash.Add("FoodSuperMarketsSubTotal", rdr("FoodSuperMarketsSubTotal"))

            publicFoodHash.Add("FoodFruitAndVegValue", rdr("FoodFruitAndVegValue"))
            publicFoodHash.Add("FoodFruitAndVegPayPeriod", rdr("FoodFruitAndVegPayPeriod"))
            publicFoodHash.Add("FoodFruitAndVegSubTotal", rdr("FoodFruitAndVegSubTotal"))

            publicFoodHash.Add("FoodButcherValue", rdr("FoodButcherValue"))
            publicFoodHash.Add("FoodButcherPayPeriod", rdr("FoodButcherPayPeriod"))
            publicFoodHash.Add("FoodButcherSubTotal", rdr("FoodButcherSubTotal"))

            publicFoodHash.Add("FoodAlcoholValue", rdr("FoodAlcoholValue"))
            publicFoodHash.Add("FoodAlcoholPayPeriod", rdr("FoodAlcoholPayPeriod"))
            publicFoodHash.Add("FoodAlcoholSubTotal", rdr("FoodAlcoholSubTotal"))

            publicFoodHash.Add("FoodCustCatOneName", rdr("FoodCustCatOneName"))
            publicFoodHash.Add("FoodCustCatOneValue", rdr("FoodCustCatOneValue"))
            publicFoodHash.Add("FoodCustCatOnePayPeriod", rdr("FoodCustCatOnePayPeriod"))
            publicFoodHash.Add("FoodCustCatOneSubTotal", rdr("FoodCustCatOneSubTotal"))

            publicFoodHash.Add("FoodCustCatTwoName", rdr("FoodCustCatTwoName"))
            publicFoodHash.Add("FoodCustCatTwoValue", rdr("FoodCustCatTwoValue"))
            publicFoodHash.Add("FoodCustCatTwoPayPeriod", rdr("FoodCustCatTwoPayPeriod"))
            publicFoodHash.Add("FoodCustCatTwoSubTotal", rdr("FoodCustCatTwoSubTotal"))

            ' The third custom category follows the same name, value, pay period and subtotal
            ' shape as the other two.
            publicFoodHash.Add("FoodCustCatThreeName", rdr("FoodCustCatThreeName"))
            publicFoodHash.Add("FoodCustCatThreeValue", rdr("FoodCustCatThreeValue"))
            publicFoodHash.Add("FoodCustCatThreePayPeriod", rdr("FoodCustCatThreePayPeriod"))
            publicFoodHash.Add("FoodCustCatThreeSubTotal", rdr("FoodCustCatThreeSubTotal"))

            ' FoodDate is the day saveFoodData last ran.
            publicFoodHash.Add("FoodDate", rdr("FoodDate"))


        End While

        Finally
            ' Reader first, when one was created, then the connection.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call.
        Return publicFoodHash

    End Function
#End Region

#Region "populate other data tab"

    ''' <summary>
    ''' Loads the OtherExpensesID 1 row into 24 entries: pet care, subscriptions and newspapers,
    ''' books, gifts and donations triples, two custom categories with names, and OtherExpensesDate.
    ''' </summary>
    Public Function populateOtherDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty when the row is missing.
        Dim publicOtherHash As Hashtable = New Hashtable

        conn = New OleDbConnection(dbConnectionString)

        ' An open failure propagates before the Try begins.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand

        ' Names the table tblother. Jet matches table names without regard to case, so this and
        ' the tblOther used by saveOtherData refer to the same table.
        cmd = New OleDbCommand("SELECT OtherExpensesPetCareValue, OtherExpensesPetCarePayPeriod, OtherExpensesPetCareSubTotal, OtherExpensesSubscriptionAndNewspapersValue, " & _
                              "OtherExpensesSubscriptionAndNewspapersPayPeriod, OtherExpensesSubscriptionAndNewspapersSubTotal, OtherExpensesBooksValue, OtherExpensesBooksPayPeriod, " & _
                              "OtherExpensesBooksSubTotal, OtherExpensesGiftsValue, OtherExpensesGiftsPayPeriod, OtherExpensesGiftsSubTotal, OtherExpensesDonationsValue, " & _
                              "OtherExpensesDonationsPayPeriod, OtherExpensesDonationsSubTotal, OtherExpensesCustCatOneName, OtherExpensesCustCatOneValue, " & _
                              "OtherExpensesCustCatOnePayPeriod, OtherExpensesCustCatOneSubTotal, OtherExpensesCustCatTwoName, OtherExpensesCustCatTwoValue, OtherExpensesCustCatTwoPayPeriod, " & _
                              "OtherExpensesCustCatTwoSubTotal, OtherExpensesDate FROM tblother where OtherExpensesID=1", conn)

        Try
        ' Executed inside the Try, so the connection is closed if the query fails.
        rdr = cmd.ExecuteReader()

        ' Limited to OtherExpensesID 1. A repeated row would throw on its first Add.
        While rdr.Read() = True


            ' Every key carries the full OtherExpenses prefix of its column.
            publicOtherHash.Add("OtherExpensesPetCareValue", rdr("OtherExpensesPetCareValue"))
            publicOtherHash.Add("OtherExpensesPetCarePayPeriod", rdr("OtherExpensesPetCarePayPeriod"))
            publicOtherHash.Add("OtherExpensesPetCareSubTotal", rdr("OtherExpensesPetCareSubTotal"))

            publicOtherHash.Add("OtherExpensesSubscriptionAndNewspapersValue", rdr("OtherExpensesSubscriptionAndNewspapersValue"))
            publicOtherHash.Add("OtherExpensesSubscriptionAndNewspapersPayPeriod", rdr("OtherExpensesSubscriptionAndNewspapersPayPeriod"))
            publicOtherHash.Add("OtherExpensesSubscriptionAndNewspapersSubTotal", rdr("OtherExpensesSubscriptionAndNewspapersSubTotal"))

            publicOtherHash.Add("OtherExpensesBooksValue", rdr("OtherExpensesBooksValue"))
            publicOtherHash.Add("OtherExpensesBooksPayPeriod", rdr("OtherExpensesBooksPayPeriod"))
            publicOtherHash.Add("OtherExpensesBooksSubTotal", rdr("OtherExpensesBooksSubTotal"))

            publicOtherHash.Add("OtherExpensesGiftsValue", rdr("OtherExpensesGiftsValue"))
            publicOtherHash.Add("OtherExpensesGiftsPayPeriod", rdr("OtherExpensesGiftsPayPeriod"))
            publicOtherHash.Add("OtherExpensesGiftsSubTotal", rdr("OtherExpensesGiftsSubTotal"))

            publicOtherHash.Add("OtherExpensesDonationsValue", rdr("OtherExpensesDonationsValue"))
            publicOtherHash.Add("OtherExpensesDonationsPayPeriod", rdr("OtherExpensesDonationsPayPeriod"))
            publicOtherHash.Add("OtherExpensesDonationsSubTotal", rdr("OtherExpensesDonationsSubTotal"))

            ' Custom categories add a Name key in addition to the usual three.
            publicOtherHash.Add("OtherExpensesCustCatOneName", rdr("OtherExpensesCustCatOneName"))
            publicOtherHash.Add("OtherExpensesCustCatOneValue", rdr("OtherExpensesCustCatOneValue"))
            publicOtherHash.Add("OtherExpensesCustCatOnePayPeriod", rdr("OtherExpensesCustCatOnePayPeriod"))
            publicOtherHash.Add("OtherExpensesCustCatOneSubTotal", rdr("OtherExpensesCustCatOneSubTotal"))

            publicOtherHash.Add("OtherExpensesCustCatTwoName", rdr("OtherExpensesCustCatTwoName"))
            publicOtherHash.Add("OtherExpensesCustCatTwoValue", rdr("OtherExpensesCustCatTwoValue"))
            publicOtherHash.Add("OtherExpensesCustCatTwoPayPeriod", rdr("OtherExpensesCustCatTwoPayPeriod"))
            publicOtherHash.Add("OtherExpensesCustCatTwoSubTotal", rdr("OtherExpensesCustCatTwoSubTotal"))

            ' OtherExpensesDate is the day saveOtherData last ran.
            publicOtherHash.Add("OtherExpensesDate", rdr("OtherExpensesDate"))

        End While

        Finally
            ' Closes the reader when present, then the connection, on success or failure.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call.
        Return publicOtherHash

    End Function
#End Region

#Region "populates the income variable data"

    ''' <summary>
    ''' Loads the tblIncome row with IncomeID 1 into 23 entries: six full-time, part-time and
    ''' overtime triples for Self and Partner, three combined subtotals, AnnualIncomeTotal and
    ''' IncomeDate. The combined subtotals and annual total are read as stored. Nothing here
    ''' recomputes them from the six triples, so they are only as current as the last saveIncomeData
    ''' call that supplied them.
    ''' </summary>
    Public Function populateIncomeDataTab() As Hashtable

        Dim conn As OleDbConnection
        ' Empty when no row with IncomeID 1 exists.
        Dim publicIncomeHash As Hashtable = New Hashtable

        conn = New OleDbConnection(dbConnectionString)

        ' Opened before the Try, so an open failure propagates directly.
        conn.Open()

        Dim rdr As OleDbDataReader
        Dim cmd As OleDbCommand

        ' Has no custom categories, unlike the expense tables, and ends with the four stored
        ' totals and the date.
        cmd = New OleDbCommand("SELECT IncomeNetSalaryOrWagesFullSelfValue, IncomeNetSalaryOrWagesFullSelfPayPeriod, IncomeNetSalaryOrWagesFullSelfSubTotal, IncomeNetSalaryOrWagesFullPartnerValue, " & _
                          "IncomeNetSalaryOrWagesFullPartnerPayPeriod, IncomeNetSalaryOrWagesFullPartnerSubTotal, IncomeNetSalaryOrWagesPartSelfValue, IncomeNetSalaryOrWagesPartSelfPayPeriod, " & _
                          "IncomeNetSalaryOrWagesPartSelfSubTotal, IncomeNetSalaryOrWagesPartPartnerValue, IncomeNetSalaryOrWagesPartPartnerPayPeriod, IncomeNetSalaryOrWagesPartPartnerSubTotal, " & _
                          "IncomeNetSalaryOrWagesOvertimeSelfValue, IncomeNetSalaryOrWagesOvertimeSelfPayPeriod, IncomeNetSalaryOrWagesOvertimeSelfSubTotal, IncomeNetSalaryOrWagesOvertimePartnerValue, " & _
                          "IncomeNetSalaryOrWagesOvertimePartnerPayPeriod, IncomeNetSalaryOrWagesOvertimePartnerSubTotal, CombinedFullTimeSub, CombinedPartTimeSub, " & _
                          "CombinedOverTimeSub, AnnualIncomeTotal, IncomeDate FROM tblIncome where IncomeID=1", conn)

        Try
        ' Executed inside the Try, so the Finally closes the connection if it throws.
        rdr = cmd.ExecuteReader()

        ' One pass for the IncomeID 1 row. A duplicate would make the first repeated Add throw.
        While rdr.Read() = True


            ' Keys spell out IncomeNetSalaryOrWages, then Full, Part or Overtime, then Self or
            ' Partner, then the field. The middle parts come in the order employment type then
            ' person.
            publicIncomeHash.Add("IncomeNetSalaryOrWagesFullSelfValue", rdr("IncomeNetSalaryOrWagesFullSelfValue"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesFullSelfPayPeriod", rdr("IncomeNetSalaryOrWagesFullSelfPayPeriod"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesFullSelfSubTotal", rdr("IncomeNetSalaryOrWagesFullSelfSubTotal"))

            publicIncomeHash.Add("IncomeNetSalaryOrWagesFullPartnerValue", rdr("IncomeNetSalaryOrWagesFullPartnerValue"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesFullPartnerPayPeriod", rdr("IncomeNetSalaryOrWagesFullPartnerPayPeriod"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesFullPartnerSubTotal", rdr("IncomeNetSalaryOrWagesFullPartnerSubTotal"))

            publicIncomeHash.Add("IncomeNetSalaryOrWagesPartSelfValue", rdr("IncomeNetSalaryOrWagesPartSelfValue"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesPartSelfPayPeriod", rdr("IncomeNetSalaryOrWagesPartSelfPayPeriod"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesPartSelfSubTotal", rdr("IncomeNetSalaryOrWagesPartSelfSubTotal"))

            publicIncomeHash.Add("IncomeNetSalaryOrWagesPartPartnerValue", rdr("IncomeNetSalaryOrWagesPartPartnerValue"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesPartPartnerPayPeriod", rdr("IncomeNetSalaryOrWagesPartPartnerPayPeriod"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesPartPartnerSubTotal", rdr("IncomeNetSalaryOrWagesPartPartnerSubTotal"))

            publicIncomeHash.Add("IncomeNetSalaryOrWagesOvertimeSelfValue", rdr("IncomeNetSalaryOrWagesOvertimeSelfValue"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesOvertimeSelfPayPeriod", rdr("IncomeNetSalaryOrWagesOvertimeSelfPayPeriod"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesOvertimeSelfSubTotal", rdr("IncomeNetSalaryOrWagesOvertimeSelfSubTotal"))

            publicIncomeHash.Add("IncomeNetSalaryOrWagesOvertimePartnerValue", rdr("IncomeNetSalaryOrWagesOvertimePartnerValue"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesOvertimePartnerPayPeriod", rdr("IncomeNetSalaryOrWagesOvertimePartnerPayPeriod"))
            publicIncomeHash.Add("IncomeNetSalaryOrWagesOvertimePartnerSubTotal", rdr("IncomeNetSalaryOrWagesOvertimePartnerSubTotal"))

            'subtotals

            publicIncomeHash.Add("CombinedFullTimeSub", rdr("CombinedFullTimeSub"))
            ' The combined part-time and overtime subtotals are stored values, not sums computed
            ' here.
            publicIncomeHash.Add("CombinedPartTimeSub", rdr("CombinedPartTimeSub"))
            publicIncomeHash.Add("CombinedOverTimeSub", rdr("CombinedOverTimeSub"))

            ' AnnualIncomeTotal is likewise read as saved, with no check against the other
            ' entries.
            publicIncomeHash.Add("AnnualIncomeTotal", rdr("AnnualIncomeTotal"))
            ' IncomeDate is the day of the last saveIncomeData call.
            publicIncomeHash.Add("IncomeDate", rdr("IncomeDate"))


        End While

        Finally
            ' Reader first, if present, then the connection, on every path out of the Try.
            If rdr IsNot Nothing Then rdr.Close()
            conn.Close()
        End Try

        ' A new table per call.
        Return publicIncomeHash

    End Function
#End Region

#End Region


#Region "save data methods"


#Region "save Home data function"

    ''' <summary>
    ''' Overwrites every home column of the HomeID 1 row with the 45 arguments and sets HomeDate to
    ''' today. The arguments come as value, pay period and subtotal for each of the 15 categories,
    ''' in column order. Subtotals are stored as passed; nothing here derives them from value and
    ''' pay period, so the caller must compute them. Returns True once the UPDATE has run; any
    ''' exception from opening or executing reaches the caller instead.
    ''' </summary>
    Public Function saveHomeData(ByVal HomeMortgageOrRentValue As Decimal, ByVal HomeMortgageOrRentPP As String, ByVal HomeMortgageOrRentSub As Decimal, _
                                   ByVal CouncilRatesValue As Decimal, ByVal CouncilRatesPP As String, ByVal CouncilRatesSub As Decimal, _
                                   ByVal WaterValue As Decimal, ByVal WaterPP As String, ByVal WaterSub As Decimal, _
                                   ByVal SewageValue As Decimal, ByVal SewagePP As String, ByVal SewageSub As Decimal, _
                                   ByVal RefuseValue As Decimal, ByVal RefusePP As String, ByVal RefuseSub As Decimal, _
                                   ByVal ElectricityValue As Decimal, ByVal ElectricityPP As String, ByVal ElectricitySub As Decimal, _
                                   ByVal GasValue As Decimal, ByVal GasPP As String, ByVal GasSub As Decimal, _
                                   ByVal HomePhoneValue As Decimal, ByVal HomePhonePP As String, ByVal HomePhoneSub As Decimal, _
                                   ByVal MobilePhoneValue As Decimal, ByVal MobilePhonePP As String, ByVal MobilePhoneSub As Decimal, _
                                   ByVal MobilePhonePartnerValue As Decimal, ByVal MobilePhonePartnerPP As String, ByVal MobilePhonePartnerSub As Decimal, _
                                   ByVal BodyCorpValue As Decimal, ByVal BodyCorpPP As String, ByVal BodyCorpSub As Decimal, _
                                   ByVal RenovationsValue As Decimal, ByVal RenovationsPP As String, ByVal RenovationsSub As Decimal, _
                                   ByVal FurnitureOrAppliancesValue As Decimal, ByVal FurnitureOrAppliancesPP As String, ByVal FurnitureOrAppliancesSub As Decimal, _
                                   ByVal InsuranceValue As Decimal, ByVal InsurancePP As String, ByVal InsuranceSub As Decimal, _
                                   ByVal GardenValue As Decimal, ByVal GardenPP As String, ByVal GardenSub As Decimal) As Boolean

#Region "save home private decleration"

        ' Created below and used only inside this call.
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Reduces the current moment to today at midnight and renders it as the current culture's
        ' short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parses that string back with the same culture, giving a Date with no time part. When
        ' this Date is concatenated into the SQL below, Visual Basic's Date-to-String conversion
        ' writes only the date, because a midnight time is omitted.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' Builds one UPDATE for the single HomeID 1 row. Numeric columns get bare SqlNumber
        ' output, and text columns get EscapeText output between single quotes. With WaterValue
        ' 45.5D and WaterSub 546D, the water part reads HomeWaterValue = 45.5, HomeWaterPayPeriod
        ' = '…', HomeWaterSubTotal = 546. Each segment after the first starts with a comma, and
        ' each closing quote begins the next fragment, so the quote and comma placement must be
        ' kept exactly when editing a column.
        strSQL = "Update tblHome set HomeMortgageOrRentValue = " & SqlNumber(HomeMortgageOrRentValue) & ", HomeMortgageOrRentPayPeriod = '" & EscapeText(HomeMortgageOrRentPP) & _
                                         "', HomeMortgageOrRentSubTotal = " & SqlNumber(HomeMortgageOrRentSub) & _
                                         ", HomeCouncilRatesValue = " & SqlNumber(CouncilRatesValue) & ", HomeCouncilRatesPayPeriod = '" & EscapeText(CouncilRatesPP) & _
                                         "', HomeCouncilRatesSubTotal = " & SqlNumber(CouncilRatesSub) & _
                                         ", HomeWaterValue = " & SqlNumber(WaterValue) & ", HomeWaterPayPeriod = '" & EscapeText(WaterPP) & _
                                         "', HomeWaterSubTotal = " & SqlNumber(WaterSub) & _
                                         ", HomeSewageValue = " & SqlNumber(SewageValue) & ", HomeSewagePayPeriod = '" & EscapeText(SewagePP) & _
                                         "', HomeSewageSubTotal = " & SqlNumber(SewageSub) & _
                                         ", HomeRefuseValue = " & SqlNumber(RefuseValue) & ", HomeRefusePayPeriod = '" & EscapeText(RefusePP) & _
                                         "', HomeRefuseSubTotal = " & SqlNumber(RefuseSub) & _
                                         ", HomeElectricityValue = " & SqlNumber(ElectricityValue) & ", HomeElectricityPayPeriod = '" & EscapeText(ElectricityPP) & _
                                         "', HomeElectricitySubTotal = " & SqlNumber(ElectricitySub) & _
                                         ", HomeGasValue = " & SqlNumber(GasValue) & ", HomeGasPayPeriod = '" & EscapeText(GasPP) & _
                                         "', HomeGasSubTotal = " & SqlNumber(GasSub) & _
                                         ", HomeHomePhoneValue = " & SqlNumber(HomePhoneValue) & ", HomeHomePhonePayPeriod = '" & EscapeText(HomePhonePP) & _
                                         "', HomeHomePhoneSubTotal = " & SqlNumber(HomePhoneSub) & _
                                         ", HomeMobilePhoneValue = " & SqlNumber(MobilePhoneValue) & ", HomeMobilePhonePayPeriod = '" & EscapeText(MobilePhonePP) & _
                                         "', HomeMobilePhoneSubTotal = " & SqlNumber(MobilePhoneSub) & _
                                         ", HomeMobilePhonePartnerValue = " & SqlNumber(MobilePhonePartnerValue) & ", HomeMobilePhonePartnerPayPeriod = '" & EscapeText(MobilePhonePartnerPP) & _
                                         "', HomeMobilePhonePartnerSubTotal = " & SqlNumber(MobilePhonePartnerSub) & _
                                         ", HomeBodyCorpOrMaintenanceValue = " & SqlNumber(BodyCorpValue) & ", HomeBodyCorpOrMaintenancePayPeriod = '" & EscapeText(BodyCorpPP) & _
                                         "', HomeBodyCorpOrMaintenanceSubTotal = " & SqlNumber(BodyCorpSub) & _
                                         ", HomeRenovationsValue = " & SqlNumber(RenovationsValue) & ", HomeRenovationsPayPeriod = '" & EscapeText(RenovationsPP) & _
                                         "', HomeRenovationsSubTotal = " & SqlNumber(RenovationsSub) & _
                                         ", HomeFurnitureOrAppliancesValue = " & SqlNumber(FurnitureOrAppliancesValue) & ", HomeFurnitureOrAppliancesPayPeriod = '" & EscapeText(FurnitureOrAppliancesPP) & _
                                         "', HomeFurnitureOrAppliancesSubTotal = " & SqlNumber(FurnitureOrAppliancesSub) & _
                                         ", HomeInsuranceValue = " & SqlNumber(InsuranceValue) & ", HomeInsurancePayPeriod = '" & EscapeText(InsurancePP) & _
                                         "', HomeInsuranceSubTotal = " & SqlNumber(InsuranceSub) & _
                                         ", HomeGardenValue = " & SqlNumber(GardenValue) & ", HomeGardenPayPeriod = '" & EscapeText(GardenPP) & _
                                         "', HomeGardenSubTotal = " & SqlNumber(GardenSub) & _
                                         ", HomeDate = '" & saveDate & "' where HomeID = 1"

        ' The command is bound to the connection here but runs only after the connection is opened
        ' inside the Try.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try, so the Finally runs even if opening fails. Close on a
            ' connection that never opened does nothing.
            conn.Open()

            ' The affected-row count is discarded. If no row has HomeID 1, the UPDATE changes
            ' nothing, raises no error, and the method still returns True.
            cmd.ExecuteNonQuery()
        Finally
            ' Releases the database file after the update, whether it succeeded or threw.
            conn.Close()
        End Try

        Return True

    End Function
#End Region

#Region "save financial data function"

    ''' <summary>
    ''' Writes the 29 arguments to the FinanID 1 row and sets FinanDate to today. The arguments are
    ''' seven fixed categories as value, pay period and subtotal, then two custom categories as
    ''' name, value, pay period and subtotal, in declared order. Subtotals are stored as supplied.
    ''' Returns True after the UPDATE runs; failures surface as exceptions.
    ''' </summary>
    Public Function saveFinancialData(ByVal PersonalLoansValue As Decimal, ByVal PersonalLoansPP As String, ByVal PersonalLoansSub As Decimal, _
                                   ByVal CreditCardsValue As Decimal, ByVal CreditCardsPP As String, ByVal CreditCardsSub As Decimal, _
                                   ByVal BankFeesAndChargesValue As Decimal, ByVal BankFeesAndChargesPP As String, ByVal BankFeesAndChargesSub As Decimal, _
                                   ByVal SelfTaxValue As Decimal, ByVal SelfTaxPP As String, ByVal SelfTaxSub As Decimal, _
                                   ByVal SelfInsuranceValue As Decimal, ByVal SelfInsurancePP As String, ByVal SelfInsuranceSub As Decimal, _
                                   ByVal PartnerTaxValue As Decimal, ByVal PartnerTaxPP As String, ByVal PartnerTaxSub As Decimal, _
                                   ByVal PartnerInsuranceValue As Decimal, ByVal PartnerInsurancePP As String, ByVal PartnerInsuranceSub As Decimal, _
                                   ByVal FinanCustOneName As String, ByVal FinanCustOneValue As Decimal, ByVal FinanCustOnePP As String, ByVal FinanCustOneSub As Decimal, _
                                   ByVal FinanCustTwoName As String, ByVal FinanCustTwoValue As Decimal, ByVal FinanCustTwoPP As String, ByVal FinanCustTwoSub As Decimal) As Boolean

#Region "save financial private decleration"

        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Every save method stamps the date this same way, so the date a loader returns is the
        ' calendar day of the most recent save of that category, with no time of day.
        saveDateString = Now.Date().ToShortDateString()
        ' The parsed Date has a zero time part, so only the date appears when it is concatenated
        ' into the SQL.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)


        ' Custom names are text, so they pass through EscapeText and sit in quotes, while their
        ' values and subtotals go through SqlNumber and are unquoted. A name of Friend's loan is
        ' written as FinanCustOneName = 'Friend''s loan'. The statement ends by setting FinanDate
        ' and restricting the change to FinanID 1.
        strSQL = "Update tblFinancial set FinanPersonalLoansValue = " & SqlNumber(PersonalLoansValue) & ", FinanPersonalLoansPayPeriod = '" & EscapeText(PersonalLoansPP) & _
                                             "', FinanPersonalLoansSubTotal = " & SqlNumber(PersonalLoansSub) & _
                                             ", FinanCreditCardsValue = " & SqlNumber(CreditCardsValue) & ", FinanCreditCardsPayPeriod = '" & EscapeText(CreditCardsPP) & _
                                             "', FinanCreditCardsSubTotal = " & SqlNumber(CreditCardsSub) & _
                                             ", FinanBankFeesAndChargesValue = " & SqlNumber(BankFeesAndChargesValue) & ", FinanBankFeesAndChargesPayPeriod = '" & EscapeText(BankFeesAndChargesPP) & _
                                             "', FinanBankFeesAndChargesSubTotal = " & SqlNumber(BankFeesAndChargesSub) & _
                                             ", FinanSelfTaxValue = " & SqlNumber(SelfTaxValue) & ", FinanSelfTaxPayPeriod = '" & EscapeText(SelfTaxPP) & _
                                             "', FinanSelfTaxSubTotal = " & SqlNumber(SelfTaxSub) & _
                                             ", FinanSelfInsuranceValue = " & SqlNumber(SelfInsuranceValue) & ", FinanSelfInsurancePayPeriod = '" & EscapeText(SelfInsurancePP) & _
                                             "', FinanSelfInsuranceSubTotal = " & SqlNumber(SelfInsuranceSub) & _
                                             ", FinanPartnerTaxValue = " & SqlNumber(PartnerTaxValue) & ", FinanPartnerTaxPayPeriod = '" & EscapeText(PartnerTaxPP) & _
                                             "', FinanPartnerTaxSubTotal = " & SqlNumber(PartnerTaxSub) & _
                                             ", FinanPartnerInsuranceValue = " & SqlNumber(PartnerInsuranceValue) & ", FinanPartnerInsurancePayPeriod = '" & EscapeText(PartnerInsurancePP) & _
                                             "', FinanPartnerInsuranceSubTotal = " & SqlNumber(PartnerInsuranceSub) & _
                                             ", FinanCustOneName = '" & EscapeText(FinanCustOneName) & "', FinanCustOneValue = " & SqlNumber(FinanCustOneValue) & ", FinanCustOnePayPeriod = '" & EscapeText(FinanCustOnePP) & _
                                             "', FinanCustOneSubTotal = " & SqlNumber(FinanCustOneSub) & _
                                             ", FinanCustTwoName = '" & EscapeText(FinanCustTwoName) & "', FinanCustTwoValue = " & SqlNumber(FinanCustTwoValue) & ", FinanCustTwoPayPeriod = '" & EscapeText(FinanCustTwoPP) & _
                                             "', FinanCustTwoSubTotal = " & SqlNumber(FinanCustTwoSub) & _
                                             ", FinanDate = '" & saveDate & "' where FinanID = 1"

        ' Command text is fixed at this point; nothing is parameterised, so all values are already
        ' embedded in strSQL.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try so the Finally always closes it.
            conn.Open()

            ' Any row count is ignored, so a missing FinanID 1 row goes unnoticed by the caller.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection on success and on failure alike.
            conn.Close()
        End Try

        ' Reached only if the UPDATE executed without throwing.
        Return True

    End Function
#End Region

#Region "save personal data function"

    ''' <summary>
    ''' Parameters are grouped by kind rather than by category: eight values, then eight pay
    ''' periods, eight subtotals and the two custom names. Because all are positional, a caller that
    ''' swaps two arguments of the same type writes them to the wrong columns without any error.
    ''' Writes the PersonalID 1 row, sets PersonalDate to today, and returns True after the UPDATE
    ''' runs.
    ''' </summary>
    Public Function savePersonalData(ByVal SelfClothingShoesValue As Decimal, ByVal SelfHairCareValue As Decimal, ByVal SelfToiletriesValue As Decimal, _
                                     ByVal PartnerClothingShoesValue As Decimal, ByVal PartnerHairCareValue As Decimal, ByVal PartnerToiletriesCosmeticsValue As Decimal, _
                                     ByVal CustomOneValuePersValue As Decimal, ByVal CustomTwoValuePersValue As Decimal, _
                                     ByVal pPSelfClothingShoes As String, ByVal pPSelfHairCare As String, ByVal pPSelfToiletries As String, _
                                     ByVal pPPartnerClothingShoes As String, ByVal pPPartnerHairCare As String, ByVal pPPartnerToiletriesCosmetics As String, _
                                     ByVal pPCustomePPOnePers As String, ByVal pPCustomePPTwoPers As String, _
                                     ByVal SelfClothingShoesValueSub As Decimal, ByVal SelfHairCarValueSub As Decimal, ByVal SelfToiletrieValueSub As Decimal, _
                                     ByVal PartnerClothingShoeValueSub As Decimal, ByVal PartnerHairCarValueSub As Decimal, ByVal PartnerToiletriesCosmeticValueSub As Decimal, _
                                     ByVal CustomSubOnePersValueSub As Decimal, ByVal CustomSubTwoPersValueSub As Decimal, _
                                     ByVal persCustomOneName As String, ByVal persCustomTwoName As String, _
                                     ByVal personalSavedDate As String) As Boolean

#Region "save financial private decleration"

        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string in the current culture.
        saveDateString = Now.Date().ToShortDateString()
        ' Converted back to a Date, which the SQL below writes as the date alone.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' Each argument is matched to its column by name here, not by position. For example, the
        ' second value argument SelfHairCareValue fills PersonalHairCareSelfValue, while its
        ' subtotal comes from the eighteenth argument, SelfHairCarValueSub. Pay periods and custom
        ' names are quoted and escaped; values and subtotals use SqlNumber.
        strSQL = "Update tblPersonal set  PersonalClothingAndShoesSelfValue = " & SqlNumber(SelfClothingShoesValue) & ", PersonalClothingAndShoesSelfPayPeriod = '" & EscapeText(pPSelfClothingShoes) & _
                                "',PersonalClothingAndShoesSelfSubTotal = " & SqlNumber(SelfClothingShoesValueSub) & _
                                ", PersonalClothingAndShoesPartnerValue = " & SqlNumber(PartnerClothingShoesValue) & ", PersonalClothingAndShoesPartnerPayPeriod = '" & EscapeText(pPPartnerClothingShoes) & _
                                "', PersonalClothingAndShoesPartnerSubTotal = " & SqlNumber(PartnerClothingShoeValueSub) & _
                                ", PersonalHairCareSelfValue = " & SqlNumber(SelfHairCareValue) & ", PersonalHairCareSelfPayPeriod = '" & EscapeText(pPSelfHairCare) & _
                                "', PersonalHairCareSelfSubTotal = " & SqlNumber(SelfHairCarValueSub) & _
                                ", PersonalHairCarePartnerValue = " & SqlNumber(PartnerHairCareValue) & ", PersonalHairCarePartnerPayPeriod = '" & EscapeText(pPPartnerHairCare) & _
                                "', PersonalHairCarePartnerSubTotal = " & SqlNumber(PartnerHairCarValueSub) & _
                                ", PersonalToiletriesSelfValue = " & SqlNumber(SelfToiletriesValue) & ", PersonalToiletriesSelfPayPeriod = '" & EscapeText(pPSelfToiletries) & _
                                "', PersonalToiletriesSelfSubTotal = " & SqlNumber(SelfToiletrieValueSub) & _
                                ", PersonalToiletriesPartnerValue = " & SqlNumber(PartnerToiletriesCosmeticsValue) & ", PersonalToiletriesPartnerPayPeriod = '" & EscapeText(pPPartnerToiletriesCosmetics) & _
                                "', PersonalToiletriesPartnerSubTotal = " & SqlNumber(PartnerToiletriesCosmeticValueSub) & _
                                ", PersonalCustCatOneName = '" & EscapeText(persCustomOneName) & _
                                "', PersonalCustCatOneValue = " & SqlNumber(CustomOneValuePersValue) & ", PersonalCustCatOnePayPeriod = '" & EscapeText(pPCustomePPOnePers) & _
                                "', PersonalCustCatOneSubTotal = " & SqlNumber(CustomSubOnePersValueSub) & _
                                ", PersonalCustCatTwoName = '" & EscapeText(persCustomTwoName) & _
                                "', PersonalCustCatTwoValue = " & SqlNumber(CustomTwoValuePersValue) & ", PersonalCustCatTwoPayPeriod = '" & EscapeText(pPCustomePPTwoPers) & _
                                "', PersonalCustCatTwoSubTotal = " & SqlNumber(CustomSubTwoPersValueSub) & _
                                ", PersonalDate = '" & saveDate & "' where PersonalID = 1"

        ' The command carries the complete UPDATE text built above.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opening inside the Try means a failure to open still reaches the Finally.
            conn.Open()

            ' The number of rows changed is not checked. With no PersonalID 1 row nothing is
            ' written and no error occurs.
            cmd.ExecuteNonQuery()
        Finally
            ' Always closes the connection after the attempt.
            conn.Close()
        End Try

        ' Returned only when no exception was thrown.
        Return True

    End Function
#End Region

#Region "save enter0tainment data"

    ''' <summary>
    ''' Takes 26 positional arguments grouped by kind: eight values, eight pay periods, eight
    ''' subtotals, then the two custom names last. The first six of each group follow the order
    ''' restaurants and bars, concerts and theatres, movies and videos, CDs and DVDs, sports and
    ''' fitness, clubs and hobbies, and the seventh and eighth are the custom categories. Updates
    ''' the EntID 1 row, stamps EntDate with today and returns True once it runs.
    ''' </summary>
    Public Function saveEnterData(ByVal RestaurantsBarsValue As Decimal, ByVal ConcertsTheatersValue As Decimal, ByVal MoviesVideosValue As Decimal, ByVal CDsDVDsValues As Decimal, ByVal SportsFitnessValues As Decimal, _
                                                        ByVal ClubsHobbiesValues As Decimal, ByVal EnterCusOneValue As Decimal, ByVal EnterCusTwoValue As Decimal, _
                                                        ByVal pPRestaurantsBars As String, ByVal pPConcertsTheaters As String, ByVal pPMoviesVideos As String, ByVal pPCDsDVDs As String, ByVal pPSportsFitness As String, ByVal pPClubsHobbies As String, ByVal pPEnterCusOne As String, ByVal pPEnterCusTwo As String, ByVal RestaurantsBarsSubTotal As Decimal, ByVal ConcertsTheatersSubTotal As Decimal, ByVal MoviesVideosSubTotal As Decimal, ByVal CDsDVDsSubTotal As Decimal, ByVal SportsFitnessSubTotal As Decimal, ByVal ClubsHobbiesSubTotal As Decimal, ByVal EnterCusOneSubTotal As Decimal, ByVal EnterCusTwoSubTotal As Decimal, ByVal EnterCusOneName As String, ByVal EnterCusTwoName As String) As Boolean


#Region "save enter0tainment data private decleration"
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string, built the same way as in the other save
        ' methods.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back so the SQL gets the date with no time.
        saveDate = CDate(saveDateString)

#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' Targets the unprefixed column names of tblEntertainment. The custom names come from the
        ' last two arguments, EnterCusOneName and EnterCusTwoName, and pass through EscapeText.
        strSQL = "Update tblEntertainment set RestaurantsAndBarsValue=" & SqlNumber(RestaurantsBarsValue) & ", RestaurantsAndBarsPayPeriod='" & EscapeText(pPRestaurantsBars) & _
                                                      "', RestaurantsAndBarsSubTotal=" & SqlNumber(RestaurantsBarsSubTotal) & _
                                                      ", ConcertsAndTheatersValue=" & SqlNumber(ConcertsTheatersValue) & ", ConcertsAndTheatersPayPeriod='" & EscapeText(pPConcertsTheaters) & _
                                                      "', ConcertsAndTheatersSubTotal=" & SqlNumber(ConcertsTheatersSubTotal) & _
                                                      ", MoviesAndVideosValue=" & SqlNumber(MoviesVideosValue) & ", MoviesAndVideosPayPeriod='" & EscapeText(pPMoviesVideos) & _
                                                      "', MoviesAndVideosSubTotal=" & SqlNumber(MoviesVideosSubTotal) & _
                                                      ", CDAndDVDValue=" & SqlNumber(CDsDVDsValues) & ", CDAndDVDPayPeriod='" & EscapeText(pPCDsDVDs) & _
                                                      "', CDAndDVDSubTotal=" & SqlNumber(CDsDVDsSubTotal) & _
                                                      ", SportsFitnessValue=" & SqlNumber(SportsFitnessValues) & ", SportsFitnessPayPeriod='" & EscapeText(pPSportsFitness) & _
                                                      "', SportsFitnessSubTotal=" & SqlNumber(SportsFitnessSubTotal) & _
                                                      ", ClubsHobbiesValue=" & SqlNumber(ClubsHobbiesValues) & ", ClubsHobbiesPayPeriod='" & EscapeText(pPClubsHobbies) & _
                                                      "', ClubsHobbiesSubTotal=" & SqlNumber(ClubsHobbiesSubTotal) & _
                                                      ", EntCustomCatOneName='" & EscapeText(EnterCusOneName) & "', EntCustomCatOneValue=" & SqlNumber(EnterCusOneValue) & ", EntCustomCatOnePayPeriod='" & EscapeText(pPEnterCusOne) & _
                                                      "', EntCustomCatOneSubTotal=" & SqlNumber(EnterCusOneSubTotal) & _
                                                      ", EntCustomCatTwoName='" & EscapeText(EnterCusTwoName) & "', EntCustomCatTwoValue='" & SqlNumber(EnterCusTwoValue) & "', EntCustomCatTwoPayPeriod='" & EscapeText(pPEnterCusTwo) & _
                                                      "', EntCustomCatTwoSubTotal=" & SqlNumber(EnterCusTwoSubTotal) & _
                                                      ", EntDate='" & saveDate & "' where EntID = 1"

        ' All values are already embedded in the command text.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try so the Finally always runs.
            conn.Open()

            ' The affected-row count is discarded. A missing EntID 1 row leaves the table
            ' unchanged without an error.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection whether the update succeeded or threw.
            conn.Close()
        End Try

        ' Reached only when nothing threw.
        Return True

    End Function
#End Region

#Region "save children data"

    ''' <summary>
    ''' Takes 25 positional arguments: seven values, then seven pay periods for clothing, child
    ''' care, education fees, sport, allowances and the two custom categories, then five fixed
    ''' subtotals, then the custom names and further Decimals. Updates the ChildID 1 row, sets
    ''' ChildDate to today, and returns True after the UPDATE runs.
    ''' </summary>
    Public Function saveChildrenData(ByVal childrenClothingValue As Decimal, ByVal childrenChildCareValue As Decimal, ByVal childrenEduFeeValue As Decimal, _
                                           ByVal childrenSportValue As Decimal, ByVal childrenAllowancesValue As Decimal, ByVal childrenCustomOneValue As Decimal, ByVal childrenCustomTwoValue As Decimal, _
                                           ByVal pPClothing As String, ByVal pPChildCare As String, ByVal pPEducationFee As String, ByVal pPSport As String, ByVal pPAllowances As String, ByVal pPCustomOne As String, ByVal pPCustomTwo As String, _
                                           ByVal childrenClothsValue As Decimal, ByVal childCareValue As Decimal, ByVal childEducationValue As Decimal, ByVal childSportsValue As Decimal, ByVal childAllowanceValue As Decimal, _
                                           ByVal childCustomOneName As String, ByVal childCustomOneValu As Decimal, ByVal childCustomTwoName As String, ByVal childCustTwoValue As Decimal, ByVal ChildrenCustomOneSubTotal As Decimal, ByVal ChildrenCustomTwoSubTotal As Decimal) As Boolean

#Region "save children data private decleration"
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back into a Date with no time part for the ChildDate column.
        saveDate = CDate(saveDateString)

#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' childrenClothsValue, childCareValue, childEducationValue, childSportsValue and
        ' childAllowanceValue fill the five SubTotal columns, while the first five Decimal
        ' arguments fill the Value columns. The custom values come from childrenCustomOneValue and
        ' childrenCustomTwoValue, and the custom subtotals come from the last two arguments.
        strSQL = "Update tblChildren set ClothValue=" & SqlNumber(childrenClothingValue) & ", ClothPayPeriod='" & EscapeText(pPClothing) & "', ClothSubTotal=" & SqlNumber(childrenClothsValue) & _
                                      ", CareValue=" & SqlNumber(childrenChildCareValue) & ", CarePayPeriod='" & EscapeText(pPChildCare) & "', CareSubTotal=" & SqlNumber(childCareValue) & _
                                      ", EducValue=" & SqlNumber(childrenEduFeeValue) & ", EducPayPeriod='" & EscapeText(pPEducationFee) & "', EducSubTotal=" & SqlNumber(childEducationValue) & _
                                      ", SportsValue=" & SqlNumber(childrenSportValue) & ", SportsPayPeriod='" & EscapeText(pPSport) & "', SportsSubTotal=" & SqlNumber(childSportsValue) & _
                                      ", AllowancesValue=" & SqlNumber(childrenAllowancesValue) & ", AllowancesPayPeriod='" & EscapeText(pPAllowances) & "', AllowancesSubTotal=" & SqlNumber(childAllowanceValue) & _
                                      ", ChildCustCatOneName='" & EscapeText(childCustomOneName) & "', ChildCustCatOneValue=" & SqlNumber(childrenCustomOneValue) & ", ChildCustCatOnePayPeriod='" & EscapeText(pPCustomOne) & "', ChildCustCatOneSubTotal=" & SqlNumber(ChildrenCustomOneSubTotal) & _
                                      ", ChildCustCatTwoName='" & EscapeText(childCustomTwoName) & "', ChildCustCatTwoValue=" & SqlNumber(childrenCustomTwoValue) & ", ChildCustCatTwoPayPeriod='" & EscapeText(pPCustomTwo) & "', ChildCustCatTwoSubTotal=" & SqlNumber(ChildrenCustomTwoSubTotal) & _
                                      ", ChildDate='" & saveDate & "' where ChildID=1"

        ' The complete UPDATE text is fixed here.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try, so the Finally still runs if opening fails.
            conn.Open()

            ' Rows changed are not counted. With no ChildID 1 row the call does nothing and
            ' reports no error.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection on every path.
            conn.Close()
        End Try

        ' Reached only if the UPDATE did not throw.
        Return True

    End Function
#End Region

#Region "save transport data"
    ''' <summary>
    ''' Takes 29 positional arguments: nine values, nine pay periods, seven fixed subtotals, then
    ''' each custom category's name followed by its subtotal. The fixed categories come in the order
    ''' registration, insurance, associations, maintenance, petrol and oil, repayments, public
    ''' transport, which is not the column order. Updates the TransportID 1 row, stamps
    ''' TransportDate and returns True after running.
    ''' </summary>
    Public Function saveCarData(ByVal RegistrationValue As Decimal, ByVal InsurancesValue As Decimal, ByVal AssociationsValue As Decimal, ByVal MaintenanceValue As Decimal, _
                                  ByVal PetrolOilValue As Decimal, ByVal RepaymentsValue As Decimal, ByVal PublicTransportValue As Decimal, _
                                  ByVal transportCustomOneValue As Decimal, ByVal transportCustomTwoValue As Decimal, _
                                  ByVal pPRegistration As String, ByVal pPInsurances As String, ByVal pPAssociations As String, ByVal pPMaintenance As String, _
                                  ByVal pPPetrolOil As String, ByVal pPRepayments As String, ByVal pPPublicTransport As String, _
                                  ByVal pPTransportCatOne As String, ByVal pPTransportCatTwo As String, _
                                  ByVal RegistrationSubTotal As Decimal, ByVal InsurancesSubTotal As Decimal, ByVal AssociationsSubTotal As Decimal, ByVal MaintenanceSubTotal As Decimal, _
                                  ByVal PetrolOilSubTotal As Decimal, ByVal RepaymentsSubTotal As Decimal, ByVal PublicTransportSubTotal As Decimal, _
                                  ByVal TransportCatOneName As String, ByVal TransportCatOneSubTotal As Decimal, ByVal TransportCatTwoName As String, ByVal TransportCatTwoSubTotal As Decimal) As Boolean

#Region "save transport private decleration"
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back to a Date with no time part.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' TransportpPAssociations and TransportRepaymentsPayPeriods are the real column names for
        ' those two pay periods, and they match the keys populateCarDataTab returns. Associations
        ' are set first here but are the third value argument. That difference does not matter,
        ' because each SET item names its column.
        strSQL = "Update tblTransport set TransportAssociationsValue=" & SqlNumber(AssociationsValue) & " ,TransportpPAssociations='" & EscapeText(pPAssociations) & "', TransportAssociationsSubTotal=" & SqlNumber(AssociationsSubTotal) & _
                          ", TransportRegistrationValue=" & SqlNumber(RegistrationValue) & ", TransportRegistrationPayPeriod='" & EscapeText(pPRegistration) & "', TransportRegistrationSubTotal=" & SqlNumber(RegistrationSubTotal) & _
                          ", TransportInsuranceValue=" & SqlNumber(InsurancesValue) & ", TransportInsurancePayPeriod='" & EscapeText(pPInsurances) & "', TransportInsuranceSubTotal=" & SqlNumber(InsurancesSubTotal) & _
                          ", TransportMaintenanceValue=" & SqlNumber(MaintenanceValue) & ", TransportMaintenancePayPeriod='" & EscapeText(pPMaintenance) & "', TransportMaintenanceSubTotal=" & SqlNumber(MaintenanceSubTotal) & _
                          ", TransportPetrolAndOilValue=" & SqlNumber(PetrolOilValue) & ", TransportPetrolAndOilPayPeriod='" & EscapeText(pPPetrolOil) & "', TransportPetrolAndOilSubTotal=" & SqlNumber(PetrolOilSubTotal) & _
                          ", TransportRepaymentsValue=" & SqlNumber(RepaymentsValue) & ", TransportRepaymentsPayPeriods='" & EscapeText(pPRepayments) & "', TransportRepaymentsSubTotal=" & SqlNumber(RepaymentsSubTotal) & _
                          ", TransportPublicValue=" & SqlNumber(PublicTransportValue) & ", TransportPublicPayPeriod='" & EscapeText(pPPublicTransport) & "', TransportPublicSubTotal=" & SqlNumber(PublicTransportSubTotal) & _
                          ", TransportCustCatOneName='" & EscapeText(TransportCatOneName) & "', TransportCustCatOneValue=" & SqlNumber(transportCustomOneValue) & ", TransportCustCatOnePayPeriod='" & EscapeText(pPTransportCatOne) & "', TransportCustCatOneSubTotal=" & SqlNumber(TransportCatOneSubTotal) & _
                          ", TransportCustCatTwoName='" & EscapeText(TransportCatTwoName) & "', TransportCustCatTwoValue=" & SqlNumber(transportCustomTwoValue) & ", TransportCustCatTwoPayPeriod='" & EscapeText(pPTransportCatTwo) & "', TransportCustCatTwoSubTotal=" & SqlNumber(TransportCatTwoSubTotal) & _
                          ", TransportDate='" & saveDate & "' where TransportID = 1"

        ' All argument values are already embedded in strSQL.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try so the Finally always closes it.
            conn.Open()

            ' The returned row count is ignored. A missing TransportID 1 row changes nothing and
            ' raises nothing.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection after success or failure.
            conn.Close()
        End Try

        ' Only reached when the update completed without an exception.
        Return True

    End Function
#End Region

#Region "save health data"
    ''' <summary>
    ''' Takes 23 positional arguments: seven values, seven pay periods, five fixed subtotals, the
    ''' two custom names, then the two custom subtotals. The fixed categories come in the order
    ''' doctor, dentist, optometrist, specialist, pharmacy. Updates the HealthID 1 row, sets
    ''' HealthDate to today and returns True after running.
    ''' </summary>
    Public Function saveHealthData(ByVal docValue As Decimal, ByVal dentistValue As Decimal, ByVal optometristValue As Decimal, ByVal specialistValue As Decimal, ByVal pharmacyValue As Decimal, ByVal healthCustCatOneValue As Decimal, ByVal healthCustCatTwoValue As Decimal, _
                                     ByVal docPP As String, ByVal dentistPP As String, ByVal optometristPP As String, ByVal specialistPP As String, ByVal pharmacyPP As String, ByVal healthCustCatOnePP As String, ByVal healthCustCatTwoPP As String, _
                                     ByVal docSub As Decimal, ByVal dentistSub As Decimal, ByVal optometristSub As Decimal, ByVal specialistSub As Decimal, ByVal pharmacySub As Decimal, ByVal healthCustCatOneName As String, _
                                     ByVal healthCustCatTwoName As String, ByVal healthCustCatOneSub As Decimal, ByVal healthCustCatTwoSub As Decimal) As Boolean

#Region "save health private decleration"
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back so the SQL receives just the date.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' Each category's value, escaped and quoted pay period, and subtotal are written together.
        ' Custom names are escaped and quoted like pay periods.
        strSQL = "Update tblHealth set HealthDoctorValue = " & SqlNumber(docValue) & ", HealthDoctorPayPeriod = '" & EscapeText(docPP) & "', HealthDoctorSubTotal = " & SqlNumber(docSub) & _
                                        ", HealthDentistValue = " & SqlNumber(dentistValue) & ", HealthDentistPayPeriod = '" & EscapeText(dentistPP) & "', HealthDentistSubTotal = " & SqlNumber(dentistSub) & _
                                        ", HealthOptometristValue = " & SqlNumber(optometristValue) & ", HealthOptometristPayPeriod = '" & EscapeText(optometristPP) & "', HealthOptometristSubTotal = " & SqlNumber(optometristSub) & _
                                        ", HealthSpecialistValue = " & SqlNumber(specialistValue) & ", HealthSpecialistPayPeriod = '" & EscapeText(specialistPP) & "', HealthSpecialistSubTotal = " & SqlNumber(specialistSub) & _
                                        ", HealthPharmacyValue = " & SqlNumber(pharmacyValue) & ", HealthPharmacyPayPeriod = '" & EscapeText(pharmacyPP) & "', HealthPharmacySubTotal = " & SqlNumber(pharmacySub) & _
                                        ", HealthCustCatOneName = '" & EscapeText(healthCustCatOneName) & "', HealthCustCatOneValue = " & SqlNumber(healthCustCatOneValue) & ", HealthCustCatOnePayPeriod = '" & EscapeText(healthCustCatOnePP) & "', HealthCustCatOneSubTotal = " & SqlNumber(healthCustCatOneSub) & _
                                        ", HealthCustCatTwoName = '" & EscapeText(healthCustCatTwoName) & "', HealthCustCatTwoValue = " & SqlNumber(healthCustCatTwoValue) & ", HealthCustCatTwoPayPeriod = '" & EscapeText(healthCustCatTwoPP) & "', HealthCustCatTwoSubTotal = " & SqlNumber(healthCustCatTwoSub) & _
                                        ", HealthDate = '" & saveDate & "' where HealthID=1"

        ' Command text is complete at this point.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try, so a failed open still reaches the Finally.
            conn.Open()

            ' No check of rows affected. A missing HealthID 1 row goes unreported.
            cmd.ExecuteNonQuery()
        Finally
            ' Always releases the connection.
            conn.Close()
        End Try

        ' Returned only when no exception occurred.
        Return True

    End Function
#End Region

#Region "save food data"

    ''' <summary>
    ''' Takes 24 arguments in column order: four fixed categories as value, pay period and subtotal,
    ''' then three custom categories as name, value, pay period and subtotal. Writes the FoodID 1
    ''' row, sets FoodDate to today, and returns True once the UPDATE runs.
    ''' </summary>
    Public Function saveFoodData(ByVal FoodSuperMarketsValue As Decimal, ByVal FoodSuperMarketsPayPeriod As String, ByVal FoodSuperMarketsSubTotal As Decimal, _
                                 ByVal FoodFruitAndVegValue As Decimal, ByVal FoodFruitAndVegPayPeriod As String, ByVal FoodFruitAndVegSubTotal As Decimal, _
                                 ByVal FoodButcherValue As Decimal, ByVal FoodButcherPayPeriod As String, ByVal FoodButcherSubTotal As Decimal, _
                                 ByVal FoodAlcoholValue As Decimal, ByVal FoodAlcoholPayPeriod As String, ByVal FoodAlcoholSubTotal As Decimal, _
                                 ByVal FoodCustCatOneName As String, ByVal FoodCustCatOneValue As Decimal, ByVal FoodCustCatOnePayPeriod As String, ByVal FoodCustCatOneSubTotal As Decimal, _
                                 ByVal FoodCustCatTwoName As String, ByVal FoodCustCatTwoValue As Decimal, ByVal FoodCustCatTwoPayPeriod As String, ByVal FoodCustCatTwoSubTotal As Decimal, _
                                 ByVal FoodCustCatThreeName As String, ByVal FoodCustCatThreeValue As Decimal, ByVal FoodCustCatThreePayPeriod As String, ByVal FoodCustCatThreeSubTotal As Decimal) As Boolean

#Region "save food private decleration"

        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back to a Date that the SQL writes without a time.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' Sets all 24 columns plus FoodDate. The three custom names are escaped and quoted, and
        ' every value and subtotal uses SqlNumber, so a supermarket value of 150.75D is written as
        ' FoodSuperMarketsValue = 150.75.
        strSQL = "Update tblFood set FoodSuperMarketsValue = " & SqlNumber(FoodSuperMarketsValue) & ", FoodSuperMarketsPayPeriod = '" & EscapeText(FoodSuperMarketsPayPeriod) & "', FoodSuperMarketsSubTotal = " & SqlNumber(FoodSuperMarketsSubTotal) & _
                 ", FoodFruitAndVegValue = " & SqlNumber(FoodFruitAndVegValue) & ", FoodFruitAndVegPayPeriod = '" & EscapeText(FoodFruitAndVegPayPeriod) & "', FoodFruitAndVegSubTotal = " & SqlNumber(FoodFruitAndVegSubTotal) & _
                 ", FoodButcherValue = " & SqlNumber(FoodButcherValue) & ", FoodButcherPayPeriod = '" & EscapeText(FoodButcherPayPeriod) & "', FoodButcherSubTotal = " & SqlNumber(FoodButcherSubTotal) & _
                 ", FoodAlcoholValue = " & SqlNumber(FoodAlcoholValue) & ", FoodAlcoholPayPeriod = '" & EscapeText(FoodAlcoholPayPeriod) & "', FoodAlcoholSubTotal = " & SqlNumber(FoodAlcoholSubTotal) & _
                 ", FoodCustCatOneName = '" & EscapeText(FoodCustCatOneName) & "', FoodCustCatOneValue = " & SqlNumber(FoodCustCatOneValue) & ", FoodCustCatOnePayPeriod = '" & EscapeText(FoodCustCatOnePayPeriod) & "', FoodCustCatOneSubTotal = " & SqlNumber(FoodCustCatOneSubTotal) & _
                 ", FoodCustCatTwoName = '" & EscapeText(FoodCustCatTwoName) & "', FoodCustCatTwoValue = " & SqlNumber(FoodCustCatTwoValue) & ", FoodCustCatTwoPayPeriod = '" & EscapeText(FoodCustCatTwoPayPeriod) & "', FoodCustCatTwoSubTotal = " & SqlNumber(FoodCustCatTwoSubTotal) & _
                 ", FoodCustCatThreeName = '" & EscapeText(FoodCustCatThreeName) & "', FoodCustCatThreeValue = " & SqlNumber(FoodCustCatThreeValue) & ", FoodCustCatThreePayPeriod = '" & EscapeText(FoodCustCatThreePayPeriod) & "', FoodCustCatThreeSubTotal = " & SqlNumber(FoodCustCatThreeSubTotal) & _
                 ", FoodDate = '" & saveDate & "' where FoodID=1"

        ' All values are already in the command text.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try so the Finally always runs.
            conn.Open()

            ' Rows affected are discarded. Without a FoodID 1 row nothing is written and no error
            ' is raised.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection on success and on failure.
            conn.Close()
        End Try

        ' Reached only when the UPDATE did not throw.
        Return True

    End Function
#End Region

#Region "save other data"

    ''' <summary>
    ''' Takes 23 arguments in column order: five fixed categories as value, pay period and subtotal,
    ''' then two custom categories as name, value, pay period and subtotal. Writes the
    ''' OtherExpensesID 1 row, sets OtherExpensesDate to today, and returns True once the UPDATE
    ''' runs.
    ''' </summary>
    Public Function saveOtherData(ByVal OtherExpensesPetCareValue As Decimal, ByVal OtherExpensesPetCarePayPeriod As String, ByVal OtherExpensesPetCareSubTotal As Decimal, _
                                   ByVal OtherExpensesSubscriptionAndNewspapersValue As Decimal, ByVal OtherExpensesSubscriptionAndNewspapersPayPeriod As String, ByVal OtherExpensesSubscriptionAndNewspapersSubTotal As Decimal, _
                                   ByVal OtherExpensesBooksValue As Decimal, ByVal OtherExpensesBooksPayPeriod As String, ByVal OtherExpensesBooksSubTotal As Decimal, _
                                   ByVal OtherExpensesGiftsValue As Decimal, ByVal OtherExpensesGiftsPayPeriod As String, ByVal OtherExpensesGiftsSubTotal As Decimal, _
                                   ByVal OtherExpensesDonationsValue As Decimal, ByVal OtherExpensesDonationsPayPeriod As String, ByVal OtherExpensesDonationsSubTotal As Decimal, _
                                   ByVal OtherExpensesCustCatOneName As String, ByVal OtherExpensesCustCatOneValue As Decimal, ByVal OtherExpensesCustCatOnePayPeriod As String, ByVal OtherExpensesCustCatOneSubTotal As Decimal, _
                                   ByVal OtherExpensesCustCatTwoName As String, ByVal OtherExpensesCustCatTwoValue As Decimal, ByVal OtherExpensesCustCatTwoPayPeriod As String, ByVal OtherExpensesCustCatTwoSubTotal As Decimal) As Boolean

#Region "save other private decleration"

        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back so only the date is written.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)

        ' Updates tblOther, which Jet resolves to the same table that populateOtherDataTab reads
        ' as tblother. Text fields are escaped and quoted; numbers go through SqlNumber.
        strSQL = "Update tblOther set OtherExpensesPetCareValue = " & SqlNumber(OtherExpensesPetCareValue) & ", OtherExpensesPetCarePayPeriod = '" & EscapeText(OtherExpensesPetCarePayPeriod) & "', OtherExpensesPetCareSubTotal = " & SqlNumber(OtherExpensesPetCareSubTotal) & _
                 ", OtherExpensesSubscriptionAndNewspapersValue = " & SqlNumber(OtherExpensesSubscriptionAndNewspapersValue) & ", OtherExpensesSubscriptionAndNewspapersPayPeriod = '" & EscapeText(OtherExpensesSubscriptionAndNewspapersPayPeriod) & "', OtherExpensesSubscriptionAndNewspapersSubTotal = " & SqlNumber(OtherExpensesSubscriptionAndNewspapersSubTotal) & _
                 ", OtherExpensesBooksValue = " & SqlNumber(OtherExpensesBooksValue) & ", OtherExpensesBooksPayPeriod = '" & EscapeText(OtherExpensesBooksPayPeriod) & "', OtherExpensesBooksSubTotal = " & SqlNumber(OtherExpensesBooksSubTotal) & _
                 ", OtherExpensesGiftsValue = " & SqlNumber(OtherExpensesGiftsValue) & ", OtherExpensesGiftsPayPeriod = '" & EscapeText(OtherExpensesGiftsPayPeriod) & "', OtherExpensesGiftsSubTotal = " & SqlNumber(OtherExpensesGiftsSubTotal) & _
                 ", OtherExpensesDonationsValue = " & SqlNumber(OtherExpensesDonationsValue) & ", OtherExpensesDonationsPayPeriod = '" & EscapeText(OtherExpensesDonationsPayPeriod) & "', OtherExpensesDonationsSubTotal = " & SqlNumber(OtherExpensesDonationsSubTotal) & _
                 ", OtherExpensesCustCatOneName = '" & EscapeText(OtherExpensesCustCatOneName) & "', OtherExpensesCustCatOneValue = " & SqlNumber(OtherExpensesCustCatOneValue) & ", OtherExpensesCustCatOnePayPeriod = '" & EscapeText(OtherExpensesCustCatOnePayPeriod) & "', OtherExpensesCustCatOneSubTotal = " & SqlNumber(OtherExpensesCustCatOneSubTotal) & _
                 ", OtherExpensesCustCatTwoName = '" & EscapeText(OtherExpensesCustCatTwoName) & "', OtherExpensesCustCatTwoValue = " & SqlNumber(OtherExpensesCustCatTwoValue) & ", OtherExpensesCustCatTwoPayPeriod = '" & EscapeText(OtherExpensesCustCatTwoPayPeriod) & "', OtherExpensesCustCatTwoSubTotal = " & SqlNumber(OtherExpensesCustCatTwoSubTotal) & _
                 ", OtherExpensesDate = '" & saveDate & "' where OtherExpensesID=1"

        ' Command text complete with all values embedded.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try so the connection is closed even if opening fails.
            conn.Open()

            ' The row count is ignored. A missing OtherExpensesID 1 row is not reported.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection on every path.
            conn.Close()
        End Try

        ' Returned only after an UPDATE that did not throw.
        Return True

    End Function
#End Region

#Region "save income data"
    ''' <summary>
    ''' Takes 22 arguments: six value, pay period and subtotal triples in the order full-time,
    ''' part-time, overtime, Self before Partner, then CombinedFullTimeSub, CombinedPartTimeSub,
    ''' CombinedOverTimeSub and AnnualIncomeTotal. The four totals are stored exactly as passed, so
    ''' the caller must keep them consistent with the triples. Writes the IncomeID 1 row, sets
    ''' IncomeDate to today, and returns True after running.
    ''' </summary>
    Public Function saveIncomeData(ByVal IncomeNetSalaryOrWagesFullSelfValue As Decimal, ByVal IncomeNetSalaryOrWagesFullSelfPayPeriod As String, ByVal IncomeNetSalaryOrWagesFullSelfSubTotal As Decimal, _
                                   ByVal IncomeNetSalaryOrWagesFullPartnerValue As Decimal, ByVal IncomeNetSalaryOrWagesFullPartnerPayPeriod As String, ByVal IncomeNetSalaryOrWagesFullPartnerSubTotal As Decimal, _
                                   ByVal IncomeNetSalaryOrWagesPartSelfValue As Decimal, ByVal IncomeNetSalaryOrWagesPartSelfPayPeriod As String, ByVal IncomeNetSalaryOrWagesPartSelfSubTotal As Decimal, _
                                   ByVal IncomeNetSalaryOrWagesPartPartnerValue As Decimal, ByVal IncomeNetSalaryOrWagesPartPartnerPayPeriod As String, ByVal IncomeNetSalaryOrWagesPartPartnerSubTotal As Decimal, _
                                   ByVal IncomeNetSalaryOrWagesOvertimeSelfValue As Decimal, ByVal IncomeNetSalaryOrWagesOvertimeSelfPayPeriod As String, ByVal IncomeNetSalaryOrWagesOvertimeSelfSubTotal As Decimal, _
                                   ByVal IncomeNetSalaryOrWagesOvertimePartnerValue As Decimal, ByVal IncomeNetSalaryOrWagesOvertimePartnerPayPeriod As String, ByVal IncomeNetSalaryOrWagesOvertimePartnerSubTotal As Decimal, _
                                   ByVal CombinedFullTimeSub As Decimal, ByVal CombinedPartTimeSub As Decimal, ByVal CombinedOverTimeSub As Decimal, ByVal AnnualIncomeTotal As Decimal) As Boolean

#Region "save transport private decleration"
        Dim conn As OleDbConnection
        Dim cmd As OleDbCommand

        Dim strSQL As String

        Dim saveDate As Date
        Dim saveDateString As String

        ' Today at midnight as a short date string.
        saveDateString = Now.Date().ToShortDateString()
        ' Parsed back to a Date with no time part for IncomeDate.
        saveDate = CDate(saveDateString)
#End Region

        'insert the data
        conn = New OleDbConnection(dbConnectionString)


        ' Writes the six triples, then the four totals as unquoted SqlNumber output, then
        ' IncomeDate in quotes. With CombinedFullTimeSub 52000D, for example, the statement
        ' contains CombinedFullTimeSub = 52000.
        strSQL = "Update tblIncome set IncomeNetSalaryOrWagesFullSelfValue = " & SqlNumber(IncomeNetSalaryOrWagesFullSelfValue) & ", IncomeNetSalaryOrWagesFullSelfPayPeriod = '" & EscapeText(IncomeNetSalaryOrWagesFullSelfPayPeriod) & "', IncomeNetSalaryOrWagesFullSelfSubTotal = " & SqlNumber(IncomeNetSalaryOrWagesFullSelfSubTotal) & _
                 ", IncomeNetSalaryOrWagesFullPartnerValue = " & SqlNumber(IncomeNetSalaryOrWagesFullPartnerValue) & ", IncomeNetSalaryOrWagesFullPartnerPayPeriod = '" & EscapeText(IncomeNetSalaryOrWagesFullPartnerPayPeriod) & "', IncomeNetSalaryOrWagesFullPartnerSubTotal = " & SqlNumber(IncomeNetSalaryOrWagesFullPartnerSubTotal) & _
                 ", IncomeNetSalaryOrWagesPartSelfValue = " & SqlNumber(IncomeNetSalaryOrWagesPartSelfValue) & ", IncomeNetSalaryOrWagesPartSelfPayPeriod = '" & EscapeText(IncomeNetSalaryOrWagesPartSelfPayPeriod) & "', IncomeNetSalaryOrWagesPartSelfSubTotal = " & SqlNumber(IncomeNetSalaryOrWagesPartSelfSubTotal) & _
                 ", IncomeNetSalaryOrWagesPartPartnerValue = " & SqlNumber(IncomeNetSalaryOrWagesPartPartnerValue) & ", IncomeNetSalaryOrWagesPartPartnerPayPeriod = '" & EscapeText(IncomeNetSalaryOrWagesPartPartnerPayPeriod) & "', IncomeNetSalaryOrWagesPartPartnerSubTotal = " & SqlNumber(IncomeNetSalaryOrWagesPartPartnerSubTotal) & _
                 ", IncomeNetSalaryOrWagesOvertimeSelfValue = " & SqlNumber(IncomeNetSalaryOrWagesOvertimeSelfValue) & ", IncomeNetSalaryOrWagesOvertimeSelfPayPeriod = '" & EscapeText(IncomeNetSalaryOrWagesOvertimeSelfPayPeriod) & "', IncomeNetSalaryOrWagesOvertimeSelfSubTotal = " & SqlNumber(IncomeNetSalaryOrWagesOvertimeSelfSubTotal) & _
                 ", IncomeNetSalaryOrWagesOvertimePartnerValue = " & SqlNumber(IncomeNetSalaryOrWagesOvertimePartnerValue) & ", IncomeNetSalaryOrWagesOvertimePartnerPayPeriod = '" & EscapeText(IncomeNetSalaryOrWagesOvertimePartnerPayPeriod) & "', IncomeNetSalaryOrWagesOvertimePartnerSubTotal = " & SqlNumber(IncomeNetSalaryOrWagesOvertimePartnerSubTotal) & _
                 ", CombinedFullTimeSub = " & SqlNumber(CombinedFullTimeSub) & ", CombinedPartTimeSub = " & SqlNumber(CombinedPartTimeSub) & ", CombinedOverTimeSub = " & SqlNumber(CombinedOverTimeSub) & ", AnnualIncomeTotal = " & SqlNumber(AnnualIncomeTotal) & ", IncomeDate = '" & saveDate & "' where IncomeID=1"

        ' All values are already embedded in the command text.
        cmd = New OleDbCommand(strSQL, conn)

        Try
            ' Opened inside the Try so the Finally always runs.
            conn.Open()

            ' The row count is discarded. A missing IncomeID 1 row leaves the totals unchanged
            ' without any error.
            cmd.ExecuteNonQuery()
        Finally
            ' Closes the connection whether the update succeeded or threw.
            conn.Close()
        End Try

        ' Reached only when the UPDATE completed without an exception.
        Return True

    End Function
#End Region


#End Region


End Class
