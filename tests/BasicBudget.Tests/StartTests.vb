Public Class StartTests
    <Fact>
    Public Sub StartLoadsEveryTabFromTheDatabase()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                Assert.Equal(6, Find(Of ComboBox)(main, "cboPPClothing").Items.Count)
                Assert.Equal("Weekly", TextOf(main, "cmbFreqPartOver"))
                Assert.StartsWith("Last capture date ", TextOf(main, "lblChildrenAnnualAllocation"))
                main.Dispose()
            End Sub)
        Assert.Empty(boxes)
    End Sub
End Class
