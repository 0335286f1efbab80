Imports DataAccessLayer.DataAccesslayer
Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoc.Click

        Dim oBasicBudget As New DataAccessLayer.DataAccesslayer
        Dim strCalcAppPath As String

        strCalcAppPath = oBasicBudget.AppPath
        Dim strFilePath As String = ""

        ' An empty AppPath stops here rather than opening a file name with no folder.
        If strCalcAppPath = "" Then
            MsgBox("Path to calculator cannot be found", MsgBoxStyle.Critical, "Basic Budget - General form error")
            Exit Sub
        End If

        Try
            ' AppPath is joined with no separator, so it must end in one: "C:\App\" gives
            ' "C:\App\BasicBudget_Info.pdf".
            strFilePath = strCalcAppPath + "BasicBudget_Info.pdf"
            ' Opens the PDF with its associated program; a missing file or no handler throws. Mono on
            ' Linux does not reach xdg-open by itself, so there the file is handed to it by name; it
            ' starts whatever the file, so a missing file throws here first.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                If Not IO.File.Exists(strFilePath) Then Throw New IO.FileNotFoundException(Nothing, strFilePath)
                System.Diagnostics.Process.Start("xdg-open", """" & strFilePath & """")
            Else
                System.Diagnostics.Process.Start(strFilePath)
            End If
        Catch ex As Exception
            MsgBox("An error has occurred while trying open the document, either the file is missing or you do not have Adobe Reader installed.", MsgBoxStyle.Critical, "Basic Budget - File read error")
        End Try

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnClose.Text = "Close"
        Me.Label3.Visible = False
        ' Hiding both keeps the Save label and its tooltip from ever showing.
        Me.cboSelectLanguage.Visible = False

    End Sub

    Private Sub cboSelectLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectLanguage.SelectedIndexChanged

        ' "Select" is the placeholder entry; any real language switches the button label and
        ' tooltip set.
        If cboSelectLanguage.Text = "Select" Then
            btnClose.Text = "Close"
            ttDocumentation.Active = True
            TTAboutTwo.Active = False
        Else
            btnClose.Text = "Save"
            ttDocumentation.Active = False
            TTAboutTwo.Active = True
        End If

    End Sub

End Class
