Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the program as a user would: every step runs on one UI thread, and each message box
''' that a step raises is read and answered, so a modal box never blocks a test.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        ' A started program's base folder ends in a separator, and the program joins file names
        ' straight onto it; the test runner's AppDomain gives the folder without one.
        Dim setup As AppDomainSetup = DirectCast(GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(AppDomain.CurrentDomain), AppDomainSetup)
        If Not setup.ApplicationBase.EndsWith(IO.Path.DirectorySeparatorChar) Then setup.ApplicationBase &= IO.Path.DirectorySeparatorChar
        Dim t As New Thread(Sub()
                                For Each stepToRun As Action In work.GetConsumingEnumerable()
                                    stepToRun()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs steps on the UI thread and returns the texts of the message boxes they raised. Any
    ''' other modal window they open is handed once to the dialog steps, then closed.
    ''' </summary>
    Public Function Run(ByVal steps As Action, Optional ByVal dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim boxes As New List(Of String)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Dim seen As New HashSet(Of Form)
                     Dim answer As New System.Windows.Forms.Timer With {.Interval = 50}
                     AddHandler answer.Tick, Sub()
                                                 For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                     If window.GetType().Name = "MessageBoxForm" Then
                                                         If seen.Add(window) Then boxes.Add(CStr(window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window)))
                                                         window.Close()
                                                     ElseIf window.Modal AndAlso seen.Add(window) Then
                                                         ' Outside the tick, so that the timer goes on answering the windows that the step opens.
                                                         Dim handOn As Form = window
                                                         handOn.BeginInvoke(Sub()
                                                                                Try
                                                                                    If dialog IsNot Nothing Then dialog(handOn)
                                                                                Catch ex As Exception
                                                                                    failure = ex
                                                                                End Try
                                                                                handOn.Close()
                                                                            End Sub)
                                                     End If
                                                 Next
                                             End Sub
                     answer.Start()
                     Try
                         steps()
                     Catch ex As Exception
                         If failure Is Nothing Then failure = ex
                     Finally
                         answer.Dispose()
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("UI steps did not finish")
        If failure IsNot Nothing Then Throw New Exception("UI steps failed: " & failure.Message, failure)
        Return boxes
    End Function

    ''' <summary>Starts the main window as Sub Main does, with its Load run.</summary>
    Public Function StartForm1() As Form1
        Dim main As New Form1()
        main.Show()
        Return main
    End Function

    Public Function Find(Of T As Control)(ByVal owner As Control, ByVal name As String) As T
        Return DirectCast(owner.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Types text into a box: the text, then the key release that the handlers listen to.</summary>
    Public Sub TypeInto(ByVal owner As Control, ByVal name As String, ByVal text As String)
        Dim box As TextBox = Find(Of TextBox)(owner, name)
        box.Text = text
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.D0)})
    End Sub

    Public Sub Pick(ByVal owner As Control, ByVal name As String, ByVal period As String)
        Dim list As ComboBox = Find(Of ComboBox)(owner, name)
        list.SelectedIndex = list.Items.IndexOf(period)
    End Sub

    ''' <summary>Brings the button's tab to the front and clicks the button.</summary>
    Public Sub ClickOn(ByVal owner As Control, ByVal name As String)
        Dim button As Button = Find(Of Button)(owner, name)
        Dim page As TabPage = TryCast(button.Parent, TabPage)
        If page IsNot Nothing Then DirectCast(page.Parent, TabControl).SelectedTab = page
        button.PerformClick()
    End Sub

    ''' <summary>Yearly subtotal text for an amount paid in a period, as the program shows it.</summary>
    Public Function Yearly(ByVal amount As Decimal, ByVal period As String) As String
        Dim perYear As New Dictionary(Of String, Decimal) From {
            {"Weekly", 52}, {"Fortnightly", 26}, {"Monthly", 12}, {"Quarterly", 4}, {"6 Monthly", 2}, {"Annually", 1}}
        Return (amount * perYear(period)).ToString("#,###.00")
    End Function

    ''' <summary>Runs a program to its end and returns what it printed, trimmed.</summary>
    Public Function OutputOf(ByVal program As String, ByVal arguments As String) As String
        Dim run As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using started As Process = Process.Start(run)
            Dim output As String = started.StandardOutput.ReadToEnd()
            started.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    Public Function TextOf(ByVal owner As Control, ByVal name As String) As String
        Return Find(Of Control)(owner, name).Text
    End Function
End Module
