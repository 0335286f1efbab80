''' <summary>The start: Form1 made as Sub Main makes it, its designer resources loaded, every tab filled from BB.mdb.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsEveryTabFromTheDatabase()
        Dim captureDates As String() = {"lblChildrenAnnualAllocation", "lblTransportLastSavedDate", "lblEnterCaptureDate", "lblPersonalCaptureDte",
            "lblFinancialCaptureDte", "lblLastCaptureDate", "lblHealthCaptureDate", "lblFoodCaptureDate", "lblOtherCaptureDate", "lblIncomeCaptureDate"}
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                Assert.NotNull(main.Icon)
                Assert.NotNull(Find(Of PictureBox)(main, "PictureBox1").Image)
                For Each page As Tab In Tab.All.Values
                    For Each row As String() In page.Rows
                        Dim periods As ComboBox = Find(Of ComboBox)(main, row(1))
                        Assert.Equal({"Weekly", "Fortnightly", "Monthly", "Quarterly", "6 Monthly", "Annually"}, periods.Items.Cast(Of String)())
                        Assert.NotEqual(-1, periods.SelectedIndex)
                    Next
                Next
                For Each label As String In captureDates
                    Assert.Matches("^Last capture date \S+", TextOf(main, label))
                Next
                main.Dispose()
            End Sub)
        Assert.Empty(boxes)
    End Sub
End Class
