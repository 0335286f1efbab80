Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblDevNotesTwo As System.Windows.Forms.Label
    Friend WithEvents lblDeveloperNotes As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDevNotesHeader As System.Windows.Forms.Label
    Friend WithEvents btnDoc As System.Windows.Forms.Button
    Friend WithEvents ttDocumentation As System.Windows.Forms.ToolTip
    Friend WithEvents cboSelectLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TTAboutTwo As System.Windows.Forms.ToolTip
    Friend WithEvents lblAboutBB As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.lblHeader = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblAboutBB = New System.Windows.Forms.Label
        Me.lblDeveloperNotes = New System.Windows.Forms.Label
        Me.lblDevNotesTwo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDevNotesHeader = New System.Windows.Forms.Label
        Me.btnDoc = New System.Windows.Forms.Button
        Me.ttDocumentation = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboSelectLanguage = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TTAboutTwo = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(152, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(192, 24)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "About Basic Budget 1.0.0"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Location = New System.Drawing.Point(264, 200)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(136, 24)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.TTAboutTwo.SetToolTip(Me.btnClose, "Save selection")
        Me.ttDocumentation.SetToolTip(Me.btnClose, "Close about form")
        '
        'lblAboutBB
        '
        Me.lblAboutBB.Location = New System.Drawing.Point(8, 40)
        Me.lblAboutBB.Name = "lblAboutBB"
        Me.lblAboutBB.Size = New System.Drawing.Size(480, 40)
        Me.lblAboutBB.TabIndex = 9
        Me.lblAboutBB.Text = "Basic Budget is a simple application developed to help individuals and families t" & _
        "o manage their life style and day-to-day living expenses."
        Me.lblAboutBB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDeveloperNotes
        '
        Me.lblDeveloperNotes.Location = New System.Drawing.Point(8, 120)
        Me.lblDeveloperNotes.Name = "lblDeveloperNotes"
        Me.lblDeveloperNotes.Size = New System.Drawing.Size(164, 16)
        Me.lblDeveloperNotes.TabIndex = 10
        Me.lblDeveloperNotes.Text = "Mr John Sample"
        '
        'lblDevNotesTwo
        '
        Me.lblDevNotesTwo.Location = New System.Drawing.Point(8, 168)
        Me.lblDevNotesTwo.Name = "lblDevNotesTwo"
        Me.lblDevNotesTwo.Size = New System.Drawing.Size(168, 16)
        Me.lblDevNotesTwo.TabIndex = 11
        Me.lblDevNotesTwo.Text = "developer@mail.example"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Sample City"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Sample Country"
        '
        'lblDevNotesHeader
        '
        Me.lblDevNotesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevNotesHeader.Location = New System.Drawing.Point(8, 96)
        Me.lblDevNotesHeader.Name = "lblDevNotesHeader"
        Me.lblDevNotesHeader.Size = New System.Drawing.Size(164, 16)
        Me.lblDevNotesHeader.TabIndex = 14
        Me.lblDevNotesHeader.Text = "Developed by"
        '
        'btnDoc
        '
        Me.btnDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDoc.Location = New System.Drawing.Point(96, 200)
        Me.btnDoc.Name = "btnDoc"
        Me.btnDoc.Size = New System.Drawing.Size(136, 24)
        Me.btnDoc.TabIndex = 15
        Me.btnDoc.Text = "Documentation"
        Me.ttDocumentation.SetToolTip(Me.btnDoc, "This will open the help documentation in PDF format")
        '
        'cboSelectLanguage
        '
        Me.cboSelectLanguage.Items.AddRange(New Object() {"Select", "English", "Afrikaans", "Xhoza", "Zulu"})
        Me.cboSelectLanguage.Location = New System.Drawing.Point(304, 120)
        Me.cboSelectLanguage.Name = "cboSelectLanguage"
        Me.cboSelectLanguage.Size = New System.Drawing.Size(176, 21)
        Me.cboSelectLanguage.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(304, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Change language"
        '
        'Form2
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(496, 237)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboSelectLanguage)
        Me.Controls.Add(Me.btnDoc)
        Me.Controls.Add(Me.lblDevNotesHeader)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDevNotesTwo)
        Me.Controls.Add(Me.lblDeveloperNotes)
        Me.Controls.Add(Me.lblAboutBB)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblHeader)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Basic Budget"
        Me.ResumeLayout(False)

    End Sub

End Class
