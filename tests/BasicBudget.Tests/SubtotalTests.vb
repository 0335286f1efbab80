''' <summary>Each row's yearly subtotal as the amount is typed and the pay period changed.</summary>
Public Class SubtotalTests
    <Theory>
    <InlineData("Children")>
    <InlineData("Transport")>
    <InlineData("Entertainment")>
    <InlineData("Personal")>
    <InlineData("Financial")>
    <InlineData("Home")>
    <InlineData("Health")>
    <InlineData("Food")>
    <InlineData("Other")>
    <InlineData("Income")>
    Public Sub EveryRowFollowsItsAmountAndPeriod(ByVal tabName As String)
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                For Each row As String() In Tab.All(tabName).Rows
                    Pick(main, row(1), "6 Monthly")
                    TypeInto(main, row(0), "12.34")
                    Assert.Equal(row(2) & " 24.68", row(2) & " " & TextOf(main, row(2)))
                    Pick(main, row(1), "Weekly")
                    Assert.Equal(row(2) & " 641.68", row(2) & " " & TextOf(main, row(2)))
                Next
                main.Dispose()
            End Sub)
        Assert.Empty(boxes)
    End Sub
End Class
