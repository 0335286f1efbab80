' Starts the application by running Form1 on a single-threaded apartment thread, sets the form's
' category flags to false before its designer controls are built, and releases those controls'
' container when the form is disposed.
#Region "Imports"
Imports BasicBudget.DataAccessLayer.DB
Imports System.ComponentModel
Imports System.Xml.XPath
Imports System.Math
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Globals"
    ''' <summary>
    ''' Periods in one year for each frequency: 52 weeks, 26 fortnights, 12 months, 4 quarters, 2
    ''' half-years and 1 year.
    ''' </summary>
    Private Const Weekly As Decimal = 52
    Private Const Fortnightly As Decimal = 26
    Private Const Monthly As Decimal = 12
    Private Const Quarterly As Decimal = 4
    Private Const SixMonthly As Decimal = 2
    Private Const Annually As Decimal = 1
#End Region
#Region "Form1 Main app components"
    Public WithEvents TrayIcon As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as common
    ''' dialogs and the clipboard.
    ''' </summary>
    <STAThreadAttribute()> _
    Public Shared Sub Main()
        Windows.Forms.Application.Run(New Form1)
    End Sub
#End Region
    'Constructor
    Public Sub New()
        MyBase.New()

        ' Each flag is set to false before InitializeComponent runs, so it already holds false
        ' while the controls are created.
        childDB = False
        carDB = False
        entertainmentDB = False
        homeDB = False
        healthDB = False
        foodDB = False
        otherDB = False
        incomeDB = False
        persDB = False
        finDB = False
        evaluation = False

        InitializeComponent()


    End Sub
    
    
#Region "Windows Form Designer generated code"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, not when the finalizer runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
