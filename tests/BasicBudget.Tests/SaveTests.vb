Imports System.IO

''' <summary>Each tab's Save writes BB.mdb through the data access layer; the next start and Reset read it back.</summary>
Public Class SaveTests
    ''' <summary>
    ''' Row i gets Periods(i Mod 6), so neighbouring rows differ and the list wraps after six rows.
    ''' On Home's fifteen rows, for example, i = 6 and i = 12 both take Fortnightly.
    ''' </summary>
    Private Shared ReadOnly Periods As String() = {"Fortnightly", "Monthly", "Quarterly", "6 Monthly", "Annually", "Weekly"}

    <Theory>
    <MemberData(NameOf(Tab.Names), MemberType:=GetType(Tab))>
    Public Sub SaveIsReadBackByTheNextStartAndByReset(ByVal tabName As String)
        Dim page As Tab = Tab.All(tabName)
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                For i As Integer = 0 To page.Rows.Length - 1
                    Pick(main, page.Rows(i)(1), Periods(i Mod 6))
                    ' Row i's amount is (i + 1) followed by ".25", so i = 2 types "3.25".
                    ' ShowsSaved expects that same text back.
                    TypeInto(main, page.Rows(i)(0), (i + 1) & ".25")
                Next
                If page.CustomName IsNot Nothing Then TypeInto(main, page.CustomName, "Kids' sport")
                If tabName = "Income" Then ClickOn(main, "btnCombine")
                ClickOn(main, page.Save)
                ' The second window is a new Form1, so its values come from its own start and not
                ' from this window's boxes.
                main.Dispose()

                Dim again As Form1 = StartForm1()
                ShowsSaved(again, page)
                For Each row As String() In page.Rows
                    ' Overwriting every amount with 99 makes the following Reset show that it
                    ' reloads the saved values rather than leaving the boxes as they are.
                    TypeInto(again, row(0), "99")
                Next
                ClickOn(again, page.Reset)
                ShowsSaved(again, page)
                again.Dispose()
            End Sub)
        ' Exactly one box is raised across both windows: the save's confirmation. Combine, both
        ' starts and Reset must raise none.
        Assert.Single(boxes)
        Assert.Contains("successfully captured", boxes(0))
    End Sub

    Private Shared Sub ShowsSaved(ByVal main As Form1, ByVal page As Tab)
        For i As Integer = 0 To page.Rows.Length - 1
            Dim row As String() = page.Rows(i)
            ' The control name is put on both sides, so a failing row names itself in the
            ' assertion message without changing what is compared.
            Assert.Equal(row(0) & " " & (i + 1) & ".25", row(0) & " " & TextOf(main, row(0)))
            Assert.Equal(row(1) & " " & Periods(i Mod 6), row(1) & " " & TextOf(main, row(1)))
            ' i + 1.25D equals the typed amount. For i = 2, 3.25 Quarterly gives Yearly "13.00".
            Assert.Equal(row(2) & " " & Yearly(i + 1.25D, Periods(i Mod 6)), row(2) & " " & TextOf(main, row(2)))
        Next
        If page.CustomName IsNot Nothing Then Assert.Equal("Kids' sport", TextOf(main, page.CustomName))
    End Sub

    <Fact>
    Public Sub SaveWithLettersInAnAmountShowsTheFormError()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                For Each page As Tab In Tab.All.Values
                    TypeInto(main, page.Rows(0)(0), "ten")
                    ClickOn(main, page.Save)
                Next
                main.Dispose()
            End Sub)
        ' Each of the ten tabs adds the same pair in this order, twenty texts in all, with no
        ' confirmation among them.
        Assert.Equal(Enumerable.Repeat({"Please use numbers only", "Please enter a valid amount in every value box"}, Tab.All.Count).SelectMany(Function(pair) pair), boxes)
    End Sub

    <Fact>
    Public Sub SaveUnderACommaCultureKeepsTheCents()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                Try
                    Dim main As Form1 = StartForm1()
                    TypeInto(main, "txtWaterValue", "12,5")
                    ClickOn(main, "btnSaveHomeData")
                    main.Dispose()
                Finally
                    ' The culture is restored before the second start, so "12,5" must have been
                    ' stored as twelve and a half for it to show as 12.50.
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                End Try
                Dim again As Form1 = StartForm1()
                Assert.Equal("12.50", TextOf(again, "txtWaterValue"))
                again.Dispose()
            End Sub)
        Assert.Equal({"Home budget data successfully captured"}, boxes)
    End Sub

    <Fact>
    Public Sub SaveWithoutTheDatabaseShowsTheErrorAndWritesNothing()
        Dim database As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BB.mdb")
        Dim stored As String = Nothing
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                stored = TextOf(main, "txtDocValue")
                TypeInto(main, "txtDocValue", "4321")
                File.Move(database, database & ".away")
                Try
                    ClickOn(main, "btnSaveHealthData")
                    ' The failed save must not create a new BB.mdb in place of the moved one.
                    Assert.False(File.Exists(database))
                Finally
                    ' The file is put back in Finally, so the Reset below and later tests find the
                    ' database even when the assertion fails.
                    File.Move(database & ".away", database)
                End Try
                ClickOn(main, "btnResetHealthForm")
                ' Reset reads the database, which still holds the value from before 4321 was
                ' typed.
                Assert.Equal(stored, TextOf(main, "txtDocValue"))
                main.Dispose()
            End Sub)
        Assert.Equal({"An error has occurred while trying to save data"}, boxes)
    End Sub
End Class
