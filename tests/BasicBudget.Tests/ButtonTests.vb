Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>Print, Calculator, Go Online, About with its Documentation, and the tray.</summary>
Public Class ButtonTests
    ''' <summary>
    ''' Tests resolve calc.exe, Links.html and BasicBudget_Info.pdf against this folder. The tests
    ''' that move one of them aside rename it back in a Finally block, so later tests still find it.
    ''' </summary>
    Private Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub PrintReportCarriesTheAmountsAndPrints()
        Dim report As String = Nothing
        Dim pages As Integer
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                ' With a value of 12.34 and a Monthly period, the subtotal expected below is 12.34
                ' × 12 = 148.08.
                Pick(main, "cmbPetCarePP", "Monthly")
                TypeInto(main, "txtPetCareValue", "12.34")
                ClickOn(main, "btnPrint")
                main.Dispose()
            End Sub,
            Sub(dialog)
                report = TextOf(dialog, "txtPrintData")
                ' pdoc is non-public, so it is read by reflection. A PreviewPrintController draws
                ' the pages into memory rather than sending them to a printer, so this Print
                ' leaves no print job, and GetPreviewPageInfo gives one entry per drawn page.
                Dim document As PrintDocument = DirectCast(dialog.GetType().GetProperty("pdoc", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), PrintDocument)
                Dim preview As New PreviewPrintController()
                document.PrintController = preview
                document.Print()
                pages = preview.GetPreviewPageInfo().Length
            End Sub)
        Assert.Empty(boxes)
        ' The report lines are separated by CRLF followed by a tab, so the expected text must
        ' carry the same separators to match.
        Assert.Contains("Pet Care Value: 12.34" & vbCrLf & vbTab & "Pet Care Period: Monthly" & vbCrLf & vbTab & "Pet Care Subtotal: 148.08", report)
        Assert.True(pages >= 1)
    End Sub

    <Fact>
    Public Sub PrintAfterPreviewSendsOneJobAndTheNextPreviewNone()
        ' The job count is taken before anything runs, so the first assertion checks that exactly
        ' one job was added by the print between the two previews.
        Dim before As Integer = PrintJobs()
        Dim afterPrint As Integer
        Dim drawn As Integer
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                ClickOn(main, "btnPrint")
                main.Dispose()
            End Sub,
            Sub(dialog)
                If TypeOf dialog Is Print Then
                    ' EndPrint fires each time the document finishes drawing, whether for a
                    ' preview or for the printer, so drawn counts every rendering.
                    AddHandler DirectCast(dialog.GetType().GetProperty("pdoc", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), PrintDocument).EndPrint, Sub() drawn += 1
                    ClickOn(dialog, "btnPrintPreview")
                    ClickOn(dialog, "btnPrintDialog")
                    afterPrint = PrintJobs()
                    ClickOn(dialog, "btnPrintPreview")
                ElseIf dialog.AcceptButton IsNot Nothing Then
                    DirectCast(dialog.AcceptButton, Button).PerformClick()
                Else
                    ' The report is drawn once for each preview and once for the print between
                    ' them, so a preview that a user has seen leaves the count odd.
                    Settle(Function() drawn Mod 2 = 1)
                End If
            End Sub)
        Assert.Empty(boxes)
        Assert.Equal(before + 1, afterPrint)
        ' Equality with the count taken right after printing shows that the second preview queued
        ' no job.
        Assert.Equal(afterPrint, PrintJobs())
    End Sub

    ''' <summary>The jobs the printer has taken, done or not, as lpstat lists them.</summary>
    Private Shared Function PrintJobs() As Integer
        ' -W all lists finished jobs as well as pending ones, so a job that prints quickly is
        ' still counted. Each job is one line, and empty entries are dropped, so no jobs gives 0.
        Return OutputOf("lpstat", "-W all -o").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    <Fact>
    Public Sub CalculatorStartsTheCalcBesideTheProgram()
        ' The calculators already running are recorded first, so one that was open before the
        ' click is not mistaken for the new one.
        Dim before As List(Of Integer) = Running("xcalc")
        Dim boxes As List(Of String) = ClickOnMain("btnCalculator")
        Assert.Empty(boxes)
        Dim started As Integer = 0
        ' This polls up to 100 times at 100 ms, about ten seconds; FirstOrDefault gives 0 while no
        ' new process has appeared.
        For i As Integer = 1 To 100
            started = Running("xcalc").Except(before).FirstOrDefault()
            If started <> 0 Then Exit For
            Thread.Sleep(100)
        Next
        Assert.NotEqual(0, started)
        Process.GetProcessById(started).Kill()
    End Sub

    ''' <summary>The processes running a program, read from /proc: Mono names its own children by what it started.</summary>
    Private Shared Function Running(ByVal program As String) As List(Of Integer)
        ' Only /proc entries named by digits are processes. Each one's comm file holds its name,
        ' which is compared after trimming the trailing newline.
        Return Directory.GetDirectories("/proc").Select(Function(dir) Path.GetFileName(dir)).
            Where(Function(pid) pid.All(AddressOf Char.IsDigit) AndAlso File.Exists("/proc/" & pid & "/comm")).
            Where(Function(pid) File.ReadAllText("/proc/" & pid & "/comm").Trim() = program).
            Select(Function(pid) CInt(pid)).ToList()
    End Function

    <Fact>
    Public Sub CalculatorMissingShowsItsError()
        Dim calc As String = Path.Combine(Folder, "calc.exe")
        ' calc.exe is renamed rather than deleted, so the Finally can put it back even when the
        ' click throws.
        File.Move(calc, calc & ".away")
        Dim boxes As List(Of String)
        Try
            boxes = ClickOnMain("btnCalculator")
        Finally
            File.Move(calc & ".away", calc)
        End Try
        Assert.Single(boxes)
        Assert.StartsWith("An error has occurred while trying open the calculator", boxes(0))
    End Sub

    <Fact>
    Public Sub GoOnlineOpensTheLinksPage()
        Dim opened As String = RecordOpened(Function() ClickOnMain("btnGoOnline"), "An error has occurred while trying open the links page")
        ' When RecordOpened returns Nothing it has already checked the error box instead, so the
        ' path check is skipped.
        If opened IsNot Nothing Then Assert.Equal(Path.Combine(Folder, "Links.html"), opened)
    End Sub

    <Fact>
    Public Sub AboutOpensAndItsDocumentationOpensTheGuide()
        Dim about As Form = Nothing
        Dim opened As String = RecordOpened(
            Function() Ui.Run(Sub()
                                  Dim main As Form1 = StartForm1()
                                  ClickOn(main, "btnAbout")
                                  main.Dispose()
                              End Sub,
                              Sub(dialog)
                                  ' Only the first dialog is driven; any later dialog that reaches
                                  ' this handler returns at once.
                                  If about IsNot Nothing Then Exit Sub
                                  about = dialog
                                  ClickOn(dialog, "btnDoc")
                                  ClickOn(dialog, "btnClose")
                                  ' Closing is checked through Visible, so btnClose must hide the
                                  ' window, which the test does not dispose itself.
                                  Assert.False(dialog.Visible)
                              End Sub),
            "An error has occurred while trying open the document")
        Assert.IsType(Of Form2)(about)
        If opened IsNot Nothing Then Assert.Equal(Path.Combine(Folder, "BasicBudget_Info.pdf"), opened)
    End Sub

    <Fact>
    Public Sub GoOnlineAndDocumentationShowTheirErrorWhenTheFileIsGone()
        Dim links As String = Path.Combine(Folder, "Links.html")
        Dim guide As String = Path.Combine(Folder, "BasicBudget_Info.pdf")
        File.Move(links, links & ".away")
        File.Move(guide, guide & ".away")
        Dim boxes As List(Of String)
        Try
            boxes = Ui.Run(Sub()
                               Dim main As Form1 = StartForm1()
                               ClickOn(main, "btnGoOnline")
                               ClickOn(main, "btnAbout")
                               main.Dispose()
                           End Sub,
                           Sub(dialog) If TypeOf dialog Is Form2 Then ClickOn(dialog, "btnDoc"))
        Finally
            File.Move(links & ".away", links)
            File.Move(guide & ".away", guide)
        End Try
        ' Go Online is clicked before About, so its box comes first; exactly two boxes are
        ' expected, one for each missing file.
        Assert.Equal(2, boxes.Count)
        Assert.StartsWith("An error has occurred while trying open the links page", boxes(0))
        Assert.StartsWith("An error has occurred while trying open the document", boxes(1))
    End Sub

    <Fact>
    Public Sub ToTaskbarHidesToTheTrayAndOpenRestores()
        Dim boxes As List(Of String) = Ui.Run(
            Sub()
                Dim main As Form1 = StartForm1()
                ' Waiting for the window to show before the click keeps the later hidden check
                ' from passing on a window that never appeared.
                Settle(AddressOf OnScreen)
                ClickOn(main, "btnTaskBar")
                Settle(Function() Not OnScreen())
                Assert.False(OnScreen())
                Assert.False(main.ShowInTaskbar)
                Assert.True(main.TrayIcon.Visible)
                ' The tray menu's first item must be the one labelled Open; restoring goes through
                ' its click, not through the icon itself.
                Dim open As MenuItem = main.TrayIcon.ContextMenu.MenuItems(0)
                Assert.Equal("Open", open.Text)
                open.PerformClick()
                Settle(AddressOf OnScreen)
                Assert.True(OnScreen())
                Assert.True(main.ShowInTaskbar)
                Assert.False(main.TrayIcon.Visible)
                main.Dispose()
            End Sub)
        Assert.Empty(boxes)
    End Sub

    ''' <summary>Whether the main window shows on the screen, as xdotool sees it.</summary>
    Private Shared Function OnScreen() As Boolean
        ' The name pattern is anchored at both ends, so only a window titled exactly Basic Budget
        ' counts; any output means xdotool found one.
        Return OutputOf("xdotool", "search --onlyvisible --name ""^Basic Budget$""") <> ""
    End Function

    ''' <summary>Lets the window manager act on a window, for up to three seconds.</summary>
    Private Shared Sub Settle(ByVal done As Func(Of Boolean))
        ' Application.DoEvents lets the form handle pending messages between checks. After three
        ' seconds the loop gives up silently, so callers assert the condition themselves
        ' afterwards.
        Dim until As Date = Now.AddSeconds(3)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' This starts the main form, clicks one button on it and disposes it, returning the list from
    ''' that run.
    ''' </summary>
    Private Shared Function ClickOnMain(ByVal button As String) As List(Of String)
        Return Ui.Run(Sub()
                          Dim main As Form1 = StartForm1()
                          ClickOn(main, button)
                          main.Dispose()
                      End Sub)
    End Function

    ''' <summary>
    ''' Where xdg-open is installed, the file it is handed goes on to the browser named by BROWSER,
    ''' here a script that writes it down; that file is returned, and no box may show. Without
    ''' xdg-open, the code's own error box must show, and Nothing is returned.
    ''' </summary>
    Private Shared Function RecordOpened(ByVal clicks As Func(Of List(Of String)), ByVal errorBox As String) As String
        Dim record As String = Path.Combine(Path.GetTempPath(), "BasicBudget.opened." & Guid.NewGuid().ToString("N"))
        Dim browser As String = record & ".sh"
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > " & record & vbLf)
        ' WriteAllText does not mark the script executable, so chmod runs first, and WaitForExit
        ' makes sure it has finished before any click.
        Process.Start("chmod", "+x " & browser).WaitForExit()
        ' BROWSER is set for the whole test process and left set after the call, so processes
        ' started later inherit it.
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Dim boxes As List(Of String) = clicks()
        ' PATH is searched by hand for xdg-open to decide which outcome the clicks must have
        ' produced.
        Dim xdgOpen As Boolean = Environment.GetEnvironmentVariable("PATH").Split(":"c).Any(Function(dir) File.Exists(Path.Combine(dir, "xdg-open")))
        If Not xdgOpen Then
            Assert.Single(boxes)
            Assert.StartsWith(errorBox, boxes(0))
            Return Nothing
        End If
        Assert.Empty(boxes)
        ' The script may run after the click returns, so the record is polled for up to about ten
        ' seconds.
        For i As Integer = 1 To 100
            If File.Exists(record) AndAlso File.ReadAllText(record) <> "" Then Return File.ReadAllText(record)
            Thread.Sleep(100)
        Next
        ' This text never equals a real path, so a caller's equality check fails with a readable
        ' value.
        Return "(nothing was opened)"
    End Function
End Class
