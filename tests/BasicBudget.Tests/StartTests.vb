''' <summary>The start: Form1 made as Sub Main makes it, its designer resources loaded, every tab filled from BB.mdb.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsEveryTabFromTheDatabase()
        ' There is one capture-date label per tab, ten in all. After the start, each must read
        ' "Last capture date " followed by some non-blank text.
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
                        ' Every period list holds the six periods in this order, and the start has
                        ' already selected one of them.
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

    <Fact>
    Public Sub ASecondCopyIsRefusedAndTheFirstRunsOn()
        ' The path is quoted so that a base folder containing spaces reaches mono as one argument.
        Dim program As String = """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BasicBudget.exe") & """"
        Dim first As Process = Process.Start("mono", program)
        Dim second As Process = Nothing
        Try
            ' --sync waits for a visible window titled exactly "Basic Budget". Empty output means
            ' timeout ended the wait before one appeared.
            Assert.NotEqual("", Xdotool("search --sync --onlyvisible --name ""^Basic Budget$"""))
            second = Process.Start("mono", program)
            Dim box As String = Xdotool("search --sync --onlyvisible --name ""^Basic Budget - Application error$""")
            Assert.NotEqual("", box)
            ' xdotool prints one window id per line. The first match is brought forward, and
            ' Return dismisses the box.
            Xdotool("windowactivate --sync " & box.Split(CChar(vbLf))(0) & " key Return")
            Assert.True(second.WaitForExit(30000))
            Assert.False(first.HasExited)
        Finally
            ' Both copies are killed whatever the outcome. second is still Nothing if the first
            ' window never appeared.
            For Each copy As Process In {first, second}
                If copy IsNot Nothing AndAlso Not copy.HasExited Then copy.Kill()
            Next
        End Try
    End Sub

    ''' <summary>Runs xdotool, for at most a minute, and returns what it printed.</summary>
    Private Shared Function Xdotool(ByVal arguments As String) As String
        ' timeout ends xdotool after 60 seconds, so a window that never appears fails the test
        ' instead of hanging it.
        Return OutputOf("timeout", "60 xdotool " & arguments)
    End Function
End Class
