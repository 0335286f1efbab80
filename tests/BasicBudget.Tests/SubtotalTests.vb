''' <summary>Each row's yearly subtotal as the amount is typed and the pay period changed.</summary>
Public Class SubtotalTests
    <Theory>
    <MemberData(NameOf(Tab.Names), MemberType:=GetType(Tab))>
    Public Sub EveryRowFollowsItsAmountAndPeriod(ByVal tabName As String)
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                For Each row As String() In Tab.All(tabName).Rows
                    ' With 6 Monthly, 12.34 × 2 = 24.68. Switching to Weekly alone recomputes the
                    ' subtotal as 12.34 × 52 = 641.68.
                    Pick(main, row(1), "6 Monthly")
                    TypeInto(main, row(0), "12.34")
                    Assert.Equal(row(2) & " 24.68", row(2) & " " & TextOf(main, row(2)))
                    Pick(main, row(1), "Weekly")
                    Assert.Equal(row(2) & " 641.68", row(2) & " " & TextOf(main, row(2)))
                    ' The 1E30 amount and the period change after it raise two "Please enter a
                    ' smaller value" boxes per row, which is the count asserted below. The next
                    ' row sets its own period and amount first.
                    TypeInto(main, row(0), "1E30")
                    Pick(main, row(1), "Monthly")
                Next
                main.Dispose()
            End Sub)
        Assert.Equal(Enumerable.Repeat("Please enter a smaller value", 2 * Tab.All(tabName).Rows.Length), boxes)
    End Sub

    <Fact>
    Public Sub EmptyingAHomeAmountClearsItsSubtotalAndTheNextDigitReplacesTheZero()
        ' Four Home rows are picked by the name of their amount box.
        Dim rows As String()() = Tab.All("Home").Rows.Where(Function(row) {"txtGasValue", "txtHomePhoneValue", "txtMobilePhoneValue", "txtRenovationsValue"}.Contains(row(0))).ToArray()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                For Each row As String() In rows
                    Pick(main, row(1), "Weekly")
                    TypeInto(main, row(0), "50")
                    ' 50 weekly is 50 × 52 = 2,600.00.
                    Assert.Equal("2,600.00", TextOf(main, row(2)))
                    TypeInto(main, row(0), "")
                    ' Emptying the box puts "0" back into it and zeroes the subtotal. It also
                    ' raises one "Please supply a value for" box per row, four in all.
                    Assert.Equal("0", TextOf(main, row(0)))
                    Assert.Equal(row(2) & " 0.00", row(2) & " " & TextOf(main, row(2)))
                    ' The next key typed goes where the caret is and replaces the selection.
                    Find(Of TextBox)(main, row(0)).SelectedText = "5"
                    TypeInto(main, row(0), TextOf(main, row(0)))
                    ' 5 × 52 = 260.00. Had the 5 gone in front of the 0, the box would read 50 and
                    ' show 2,600.00.
                    Assert.Equal(row(2) & " 260.00", row(2) & " " & TextOf(main, row(2)))
                Next
                main.Dispose()
            End Sub)
        Assert.Equal(4, boxes.Count)
        Assert.All(boxes, Sub(box) Assert.StartsWith("Please supply a value for ", box))
    End Sub

    <Fact>
    Public Sub SummaryTotalsKeepTheCents()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                For Each page As Tab In Tab.All.Values
                    For Each row As String() In page.Rows
                        ' Every row on every tab is zeroed first, so amounts loaded from the
                        ' database add nothing to the totals checked below.
                        TypeInto(main, row(0), "0")
                    Next
                Next
                Pick(main, "cmbDocPP", "Weekly")
                TypeInto(main, "txtDocValue", "37.50")
                Pick(main, "cboPPClothing", "Monthly")
                TypeInto(main, "txtChildrenClothingValue", "100.25")
                ClickOn(main, "btnSaveHealthData")
                ' 37.50 weekly × 52 = 1,950.00 and 100.25 monthly × 12 = 1,203.00. The grand total
                ' is their sum, 3,153.00.
                Assert.Equal("37.50", TextOf(main, "lblHealthWeeklySumm"))
                Assert.Equal("1,950.00", TextOf(main, "lblHealthYearlyTotal"))
                Assert.Equal("100.25", TextOf(main, "lblChildrenMonthlySumm"))
                Assert.Equal("1,203.00", TextOf(main, "lblChildrenYearlyTotal"))
                Assert.Equal("37.50", TextOf(main, "lblPeriodTotalWeekly"))
                Assert.Equal("100.25", TextOf(main, "lblPeriodTotalMonthly"))
                Assert.Equal("3,153.00", TextOf(main, "lblGrandYearlyTotal"))
                ' A bad children amount leaves the grand total as it was. The health save still
                ' reports success, and the validity box follows that confirmation.
                TypeInto(main, "txtChildrenClothingValue", "x")
                ClickOn(main, "btnSaveHealthData")
                Assert.Equal("3,153.00", TextOf(main, "lblGrandYearlyTotal"))
                main.Dispose()
            End Sub)
        Assert.Equal({"Health budget data successfully captured", "Please use numbers only", "Health budget data successfully captured", "Please enter a valid amount in every value box"}, boxes)
    End Sub

    <Fact>
    Public Sub IncomeCombineAddsSelfAndPartnerAndResetClearsIt()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                Dim amounts As String() = {"1000.10", "500.05", "200.20", "100.01", "30.30", "20.02"}
                Dim rows As String()() = Tab.All("Income").Rows
                For i As Integer = 0 To rows.Length - 1
                    ' Even rows are self, paid Monthly; odd rows are partner, paid Fortnightly.
                    ' Full time: 1000.10 × 12 + 500.05 × 26 = 12,001.20 + 13,001.30 = 25,002.50.
                    Pick(main, rows(i)(1), If(i Mod 2 = 0, "Monthly", "Fortnightly"))
                    TypeInto(main, rows(i)(0), amounts(i))
                Next
                ClickOn(main, "btnCombine")
                Assert.Equal("25,002.50", TextOf(main, "lblCombinedFullTimeSub"))
                Assert.Equal("5,002.66", TextOf(main, "lblCombinedPartTimeSub"))
                ' Part time: 200.20 × 12 + 100.01 × 26 = 2,402.40 + 2,600.26 = 5,002.66. Overtime:
                ' 363.60 + 520.52 = 884.12. With full time, these sum to 30,889.28.
                Assert.Equal("884.12", TextOf(main, "lblCombinedOverTimeSub"))
                Assert.Equal("30,889.28", TextOf(main, "lblAnnualIncomeTotal"))
                ClickOn(main, "btnReset")
                Assert.Equal("Recalculate", TextOf(main, "lblCombinedFullTimeSub"))
                Assert.Equal("", TextOf(main, "lblAnnualIncomeTotal"))
                main.Dispose()
            End Sub)
        Assert.Empty(boxes)
    End Sub
End Class
