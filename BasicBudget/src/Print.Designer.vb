Partial Public Class Print
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
  Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
  Friend WithEvents btnPrintDialog As System.Windows.Forms.Button
  Friend WithEvents btnPageSetup As System.Windows.Forms.Button
  Friend WithEvents lblHeaderPrint As System.Windows.Forms.Label
  Friend WithEvents txtPrintData As System.Windows.Forms.TextBox
  Friend WithEvents btnCancelPrinting As System.Windows.Forms.Button

  '*****************************************************************************************************
  '*****************************************************************************************************
  'ToolTip section

  Friend WithEvents ttPrintingForm As System.Windows.Forms.ToolTip
  '*****************************************************************************************************
  '*****************************************************************************************************

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Print))
    Me.txtPrintData = New System.Windows.Forms.TextBox()
    Me.btnPrintPreview = New System.Windows.Forms.Button()
    Me.btnPrintDialog = New System.Windows.Forms.Button()
    Me.btnPageSetup = New System.Windows.Forms.Button()
    Me.lblHeaderPrint = New System.Windows.Forms.Label()
    Me.btnCancelPrinting = New System.Windows.Forms.Button()
    Me.ttPrintingForm = New System.Windows.Forms.ToolTip(Me.components)
    Me.SuspendLayout()
    '
    'txtPrintData
    '
    Me.txtPrintData.Location = New System.Drawing.Point(16, 40)
    Me.txtPrintData.Multiline = True
    Me.txtPrintData.Name = "txtPrintData"
    Me.txtPrintData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtPrintData.Size = New System.Drawing.Size(592, 272)
    Me.txtPrintData.TabIndex = 4
    Me.txtPrintData.Text = ""
    '
    'btnPrintPreview
    '
    Me.btnPrintPreview.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPrintPreview.Location = New System.Drawing.Point(16, 328)
    Me.btnPrintPreview.Name = "btnPrintPreview"
    Me.btnPrintPreview.Size = New System.Drawing.Size(136, 24)
    Me.btnPrintPreview.TabIndex = 10
    Me.btnPrintPreview.Text = "Print Preview"
    Me.ttPrintingForm.SetToolTip(Me.btnPrintPreview, "Display data divided up into pages before printing")
    '
    'btnPrintDialog
    '
    Me.btnPrintDialog.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPrintDialog.Location = New System.Drawing.Point(168, 328)
    Me.btnPrintDialog.Name = "btnPrintDialog"
    Me.btnPrintDialog.Size = New System.Drawing.Size(136, 24)
    Me.btnPrintDialog.TabIndex = 11
    Me.btnPrintDialog.Text = "Print Dialog"
    Me.ttPrintingForm.SetToolTip(Me.btnPrintDialog, "Select a printer and pages for printing")
    '
    'btnPageSetup
    '
    Me.btnPageSetup.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPageSetup.Location = New System.Drawing.Point(320, 328)
    Me.btnPageSetup.Name = "btnPageSetup"
    Me.btnPageSetup.Size = New System.Drawing.Size(136, 24)
    Me.btnPageSetup.TabIndex = 12
    Me.btnPageSetup.Text = "Page Setup"
    Me.ttPrintingForm.SetToolTip(Me.btnPageSetup, "Select paper source and size")
    '
    'lblHeaderPrint
    '
    Me.lblHeaderPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblHeaderPrint.Location = New System.Drawing.Point(136, 8)
    Me.lblHeaderPrint.Name = "lblHeaderPrint"
    Me.lblHeaderPrint.Size = New System.Drawing.Size(352, 16)
    Me.lblHeaderPrint.TabIndex = 13
    Me.lblHeaderPrint.Text = "Basic Budget Data Print"
    Me.lblHeaderPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'btnCancelPrinting
    '
    Me.btnCancelPrinting.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnCancelPrinting.Location = New System.Drawing.Point(472, 328)
    Me.btnCancelPrinting.Name = "btnCancelPrinting"
    Me.btnCancelPrinting.Size = New System.Drawing.Size(136, 24)
    Me.btnCancelPrinting.TabIndex = 14
    Me.btnCancelPrinting.Text = "Cancel Printing"
    Me.ttPrintingForm.SetToolTip(Me.btnCancelPrinting, "Close the printing form")
    '
    'Print
    '
    Me.AutoScale = False
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(624, 365)
    Me.Controls.Add(Me.btnCancelPrinting)
    Me.Controls.Add(Me.lblHeaderPrint)
    Me.Controls.Add(Me.btnPageSetup)
    Me.Controls.Add(Me.btnPrintDialog)
    Me.Controls.Add(Me.btnPrintPreview)
    Me.Controls.Add(Me.txtPrintData)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "Print"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Basic Budget - Print"
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
