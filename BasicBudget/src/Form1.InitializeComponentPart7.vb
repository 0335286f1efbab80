#Region " Imports "


#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()

        Me.lblHeaderPartTimeSelf.Size = New System.Drawing.Size(56, 16)
        Me.lblHeaderPartTimeSelf.TabIndex = 101
        Me.lblHeaderPartTimeSelf.Text = "Part time"
        '
        'cmbFreqSelfFull
        '
        Me.cmbFreqSelfFull.Location = New System.Drawing.Point(168, 96)
        Me.cmbFreqSelfFull.Name = "cmbFreqSelfFull"
        Me.cmbFreqSelfFull.Size = New System.Drawing.Size(112, 21)
        Me.cmbFreqSelfFull.TabIndex = 203
        '
        'cmbFreqSelfPart
        '
        Me.cmbFreqSelfPart.Location = New System.Drawing.Point(168, 128)
        Me.cmbFreqSelfPart.Name = "cmbFreqSelfPart"
        Me.cmbFreqSelfPart.Size = New System.Drawing.Size(112, 21)
        Me.cmbFreqSelfPart.TabIndex = 205
        '
        'lblHeaderFrequency
        '
        Me.lblHeaderFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderFrequency.Location = New System.Drawing.Point(176, 64)
        Me.lblHeaderFrequency.Name = "lblHeaderFrequency"
        Me.lblHeaderFrequency.Size = New System.Drawing.Size(96, 16)
        Me.lblHeaderFrequency.TabIndex = 98
        Me.lblHeaderFrequency.Text = "Frequency"
        Me.lblHeaderFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeaderSelf
        '
        Me.lblHeaderSelf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderSelf.Location = New System.Drawing.Point(96, 64)
        Me.lblHeaderSelf.Name = "lblHeaderSelf"
        Me.lblHeaderSelf.Size = New System.Drawing.Size(48, 16)
        Me.lblHeaderSelf.TabIndex = 97
        Me.lblHeaderSelf.Text = "Self"
        Me.lblHeaderSelf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSelfInFullValue
        '
        Me.txtSelfInFullValue.Location = New System.Drawing.Point(80, 96)
        Me.txtSelfInFullValue.Name = "txtSelfInFullValue"
        Me.txtSelfInFullValue.Size = New System.Drawing.Size(72, 20)
        Me.txtSelfInFullValue.TabIndex = 202
        Me.txtSelfInFullValue.Text = "0"
        '
        'lblHeaderFullTimeSelf
        '
        Me.lblHeaderFullTimeSelf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderFullTimeSelf.Location = New System.Drawing.Point(16, 96)
        Me.lblHeaderFullTimeSelf.Name = "lblHeaderFullTimeSelf"
        Me.lblHeaderFullTimeSelf.Size = New System.Drawing.Size(56, 16)
        Me.lblHeaderFullTimeSelf.TabIndex = 95
        Me.lblHeaderFullTimeSelf.Text = "Full time"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(408, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 208)
        Me.GroupBox2.TabIndex = 149
        Me.GroupBox2.TabStop = False
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.btnPrint)
        Me.TabPage11.Controls.Add(Me.lblGrandYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotalAnnually)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotalSixMonthly)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotalQuarterly)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotalMonthly)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotalFortnightly)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotalWeekly)
        Me.TabPage11.Controls.Add(Me.lblPeriodTotals)
        Me.TabPage11.Controls.Add(Me.lblPersonalYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblOtherYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblTransYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblHealthYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblHomeYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblFinYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblFoodYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblEnterYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblChildrenYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblYearlyTotal)
        Me.TabPage11.Controls.Add(Me.lblPersonalAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblOtherAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblTransAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblHealthAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblHomeAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblFinAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblFoodAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblEnterAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblChildrenAnnuallySumm)
        Me.TabPage11.Controls.Add(Me.lblPersSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblOtherSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblTransSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblHealthSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblHomeSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblFinSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblFoodSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblEnterSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblChildrenSixMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblPersonalQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblOtherQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblTransQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblHealthQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblHomeQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblFinQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblFoodQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblEnterQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblChildrenQuarterlySumm)
        Me.TabPage11.Controls.Add(Me.lblPersonalMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblOtherMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblTransMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblHealthMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblHomeMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblFinMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblFoodMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblEnterMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblChildrenMonthlySumm)
        Me.TabPage11.Controls.Add(Me.lblPersonalFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblOtherFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblTransFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblHealthFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblHomeFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblFinFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblFoodFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblEnterFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblChildrenFortnightlySumm)
        Me.TabPage11.Controls.Add(Me.lblPersonalWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblOtherWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblTransWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblHealthWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblHomeWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblFinWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblFoodWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblEntertWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblChildrenWeeklySumm)
        Me.TabPage11.Controls.Add(Me.lblAnnually)
        Me.TabPage11.Controls.Add(Me.lblSixMonthly)
        Me.TabPage11.Controls.Add(Me.lblQuarterly)
        Me.TabPage11.Controls.Add(Me.lblPersonal)
        Me.TabPage11.Controls.Add(Me.lblOther)
        Me.TabPage11.Controls.Add(Me.lblTransport)
        Me.TabPage11.Controls.Add(Me.lblHealth)
        Me.TabPage11.Controls.Add(Me.lblHome)
        Me.TabPage11.Controls.Add(Me.lblFinancial)
        Me.TabPage11.Controls.Add(Me.lblFood)
        Me.TabPage11.Controls.Add(Me.lblEntertainment)
        Me.TabPage11.Controls.Add(Me.lblMonthly)
        Me.TabPage11.Controls.Add(Me.lblFortnightly)
        Me.TabPage11.Controls.Add(Me.lblWeekly)
        Me.TabPage11.Controls.Add(Me.lbChildren)
        Me.TabPage11.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(728, 390)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Summery"
        '
        'btnPrint
        '
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Location = New System.Drawing.Point(296, 336)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(136, 24)
        Me.btnPrint.TabIndex = 217
        Me.btnPrint.Text = "Print data"
        Me.ttReset.SetToolTip(Me.btnPrint, "Prepare data for printing")
        '
        'lblGrandYearlyTotal
        '
        Me.lblGrandYearlyTotal.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lblGrandYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrandYearlyTotal.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblGrandYearlyTotal.Location = New System.Drawing.Point(584, 296)
        Me.lblGrandYearlyTotal.Name = "lblGrandYearlyTotal"
        Me.lblGrandYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblGrandYearlyTotal.TabIndex = 231
        Me.lblGrandYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotalAnnually
        '
        Me.lblPeriodTotalAnnually.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotalAnnually.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPeriodTotalAnnually.Location = New System.Drawing.Point(464, 296)
        Me.lblPeriodTotalAnnually.Name = "lblPeriodTotalAnnually"
        Me.lblPeriodTotalAnnually.Size = New System.Drawing.Size(64, 16)
        Me.lblPeriodTotalAnnually.TabIndex = 230
        Me.lblPeriodTotalAnnually.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotalSixMonthly
        '
        Me.lblPeriodTotalSixMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotalSixMonthly.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPeriodTotalSixMonthly.Location = New System.Drawing.Point(392, 296)
        Me.lblPeriodTotalSixMonthly.Name = "lblPeriodTotalSixMonthly"
        Me.lblPeriodTotalSixMonthly.Size = New System.Drawing.Size(64, 16)
        Me.lblPeriodTotalSixMonthly.TabIndex = 229
        Me.lblPeriodTotalSixMonthly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotalQuarterly
        '
        Me.lblPeriodTotalQuarterly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotalQuarterly.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPeriodTotalQuarterly.Location = New System.Drawing.Point(320, 296)
        Me.lblPeriodTotalQuarterly.Name = "lblPeriodTotalQuarterly"
        Me.lblPeriodTotalQuarterly.Size = New System.Drawing.Size(64, 16)
        Me.lblPeriodTotalQuarterly.TabIndex = 228
        Me.lblPeriodTotalQuarterly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotalMonthly
        '
        Me.lblPeriodTotalMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotalMonthly.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPeriodTotalMonthly.Location = New System.Drawing.Point(248, 296)
        Me.lblPeriodTotalMonthly.Name = "lblPeriodTotalMonthly"
        Me.lblPeriodTotalMonthly.Size = New System.Drawing.Size(64, 16)
        Me.lblPeriodTotalMonthly.TabIndex = 227
        Me.lblPeriodTotalMonthly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotalFortnightly
        '
        Me.lblPeriodTotalFortnightly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotalFortnightly.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPeriodTotalFortnightly.Location = New System.Drawing.Point(176, 296)
        Me.lblPeriodTotalFortnightly.Name = "lblPeriodTotalFortnightly"
        Me.lblPeriodTotalFortnightly.Size = New System.Drawing.Size(64, 16)
        Me.lblPeriodTotalFortnightly.TabIndex = 226
        Me.lblPeriodTotalFortnightly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotalWeekly
        '
        Me.lblPeriodTotalWeekly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotalWeekly.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPeriodTotalWeekly.Location = New System.Drawing.Point(104, 296)
        Me.lblPeriodTotalWeekly.Name = "lblPeriodTotalWeekly"
        Me.lblPeriodTotalWeekly.Size = New System.Drawing.Size(64, 16)
        Me.lblPeriodTotalWeekly.TabIndex = 225
        Me.lblPeriodTotalWeekly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPeriodTotals
        '
        Me.lblPeriodTotals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodTotals.Location = New System.Drawing.Point(16, 296)
        Me.lblPeriodTotals.Name = "lblPeriodTotals"
        Me.lblPeriodTotals.Size = New System.Drawing.Size(80, 16)
        Me.lblPeriodTotals.TabIndex = 224
        Me.lblPeriodTotals.Text = "Period totals"
        Me.lblPeriodTotals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPersonalYearlyTotal
        '
        Me.lblPersonalYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPersonalYearlyTotal.Location = New System.Drawing.Point(584, 208)
        Me.lblPersonalYearlyTotal.Name = "lblPersonalYearlyTotal"
        Me.lblPersonalYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblPersonalYearlyTotal.TabIndex = 223
        Me.lblPersonalYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOtherYearlyTotal
        '
        Me.lblOtherYearlyTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblOtherYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblOtherYearlyTotal.Location = New System.Drawing.Point(584, 184)
        Me.lblOtherYearlyTotal.Name = "lblOtherYearlyTotal"
        Me.lblOtherYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblOtherYearlyTotal.TabIndex = 222
        Me.lblOtherYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransYearlyTotal
        '
        Me.lblTransYearlyTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblTransYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTransYearlyTotal.Location = New System.Drawing.Point(584, 232)
        Me.lblTransYearlyTotal.Name = "lblTransYearlyTotal"
        Me.lblTransYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblTransYearlyTotal.TabIndex = 221
        Me.lblTransYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHealthYearlyTotal
        '
        Me.lblHealthYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHealthYearlyTotal.Location = New System.Drawing.Point(584, 160)
        Me.lblHealthYearlyTotal.Name = "lblHealthYearlyTotal"
        Me.lblHealthYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblHealthYearlyTotal.TabIndex = 220
        Me.lblHealthYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeYearlyTotal
        '
        Me.lblHomeYearlyTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblHomeYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHomeYearlyTotal.Location = New System.Drawing.Point(584, 136)
        Me.lblHomeYearlyTotal.Name = "lblHomeYearlyTotal"
        Me.lblHomeYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblHomeYearlyTotal.TabIndex = 219
        Me.lblHomeYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinYearlyTotal
        '
        Me.lblFinYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFinYearlyTotal.Location = New System.Drawing.Point(584, 112)
        Me.lblFinYearlyTotal.Name = "lblFinYearlyTotal"
        Me.lblFinYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblFinYearlyTotal.TabIndex = 218
        Me.lblFinYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFoodYearlyTotal
        '
        Me.lblFoodYearlyTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblFoodYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFoodYearlyTotal.Location = New System.Drawing.Point(584, 88)
        Me.lblFoodYearlyTotal.Name = "lblFoodYearlyTotal"
        Me.lblFoodYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblFoodYearlyTotal.TabIndex = 217
        Me.lblFoodYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEnterYearlyTotal
        '
        Me.lblEnterYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEnterYearlyTotal.Location = New System.Drawing.Point(584, 64)
        Me.lblEnterYearlyTotal.Name = "lblEnterYearlyTotal"
        Me.lblEnterYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblEnterYearlyTotal.TabIndex = 216
        Me.lblEnterYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChildrenYearlyTotal
        '
        Me.lblChildrenYearlyTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblChildrenYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenYearlyTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChildrenYearlyTotal.Location = New System.Drawing.Point(584, 40)
        Me.lblChildrenYearlyTotal.Name = "lblChildrenYearlyTotal"
        Me.lblChildrenYearlyTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblChildrenYearlyTotal.TabIndex = 215
        Me.lblChildrenYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYearlyTotal
        '
        Me.lblYearlyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearlyTotal.Location = New System.Drawing.Point(592, 16)
        Me.lblYearlyTotal.Name = "lblYearlyTotal"
        Me.lblYearlyTotal.Size = New System.Drawing.Size(64, 16)
        Me.lblYearlyTotal.TabIndex = 214
        Me.lblYearlyTotal.Text = "Yearly total"
        Me.lblYearlyTotal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPersonalAnnuallySumm
        '
        Me.lblPersonalAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalAnnuallySumm.Location = New System.Drawing.Point(464, 208)
        Me.lblPersonalAnnuallySumm.Name = "lblPersonalAnnuallySumm"
        Me.lblPersonalAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblPersonalAnnuallySumm.TabIndex = 213
        Me.lblPersonalAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOtherAnnuallySumm
        '
        Me.lblOtherAnnuallySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblOtherAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherAnnuallySumm.Location = New System.Drawing.Point(464, 184)
        Me.lblOtherAnnuallySumm.Name = "lblOtherAnnuallySumm"
        Me.lblOtherAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblOtherAnnuallySumm.TabIndex = 212
        Me.lblOtherAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransAnnuallySumm
        '
        Me.lblTransAnnuallySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblTransAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransAnnuallySumm.Location = New System.Drawing.Point(464, 232)
        Me.lblTransAnnuallySumm.Name = "lblTransAnnuallySumm"
        Me.lblTransAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblTransAnnuallySumm.TabIndex = 211
        Me.lblTransAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHealthAnnuallySumm
        '
        Me.lblHealthAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthAnnuallySumm.Location = New System.Drawing.Point(464, 160)
        Me.lblHealthAnnuallySumm.Name = "lblHealthAnnuallySumm"
        Me.lblHealthAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHealthAnnuallySumm.TabIndex = 210
        Me.lblHealthAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeAnnuallySumm
        '
        Me.lblHomeAnnuallySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblHomeAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeAnnuallySumm.Location = New System.Drawing.Point(464, 136)
        Me.lblHomeAnnuallySumm.Name = "lblHomeAnnuallySumm"
        Me.lblHomeAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHomeAnnuallySumm.TabIndex = 209
        Me.lblHomeAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinAnnuallySumm
        '
        Me.lblFinAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinAnnuallySumm.Location = New System.Drawing.Point(464, 112)
        Me.lblFinAnnuallySumm.Name = "lblFinAnnuallySumm"
        Me.lblFinAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblFinAnnuallySumm.TabIndex = 208
        Me.lblFinAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFoodAnnuallySumm
        '
        Me.lblFoodAnnuallySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblFoodAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodAnnuallySumm.Location = New System.Drawing.Point(464, 88)
        Me.lblFoodAnnuallySumm.Name = "lblFoodAnnuallySumm"
        Me.lblFoodAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblFoodAnnuallySumm.TabIndex = 207
        Me.lblFoodAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEnterAnnuallySumm
        '
        Me.lblEnterAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterAnnuallySumm.Location = New System.Drawing.Point(464, 64)
        Me.lblEnterAnnuallySumm.Name = "lblEnterAnnuallySumm"
        Me.lblEnterAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblEnterAnnuallySumm.TabIndex = 206
        Me.lblEnterAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChildrenAnnuallySumm
        '
        Me.lblChildrenAnnuallySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblChildrenAnnuallySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenAnnuallySumm.Location = New System.Drawing.Point(464, 40)
        Me.lblChildrenAnnuallySumm.Name = "lblChildrenAnnuallySumm"
        Me.lblChildrenAnnuallySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblChildrenAnnuallySumm.TabIndex = 205
        Me.lblChildrenAnnuallySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPersSixMonthlySumm
        '
        Me.lblPersSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersSixMonthlySumm.Location = New System.Drawing.Point(392, 208)
        Me.lblPersSixMonthlySumm.Name = "lblPersSixMonthlySumm"
        Me.lblPersSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblPersSixMonthlySumm.TabIndex = 204
        Me.lblPersSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOtherSixMonthlySumm
        '
        Me.lblOtherSixMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblOtherSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherSixMonthlySumm.Location = New System.Drawing.Point(392, 184)
        Me.lblOtherSixMonthlySumm.Name = "lblOtherSixMonthlySumm"
        Me.lblOtherSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblOtherSixMonthlySumm.TabIndex = 203
        Me.lblOtherSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransSixMonthlySumm
        '
        Me.lblTransSixMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblTransSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransSixMonthlySumm.Location = New System.Drawing.Point(392, 232)
        Me.lblTransSixMonthlySumm.Name = "lblTransSixMonthlySumm"
        Me.lblTransSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblTransSixMonthlySumm.TabIndex = 202
        Me.lblTransSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHealthSixMonthlySumm
        '
        Me.lblHealthSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthSixMonthlySumm.Location = New System.Drawing.Point(392, 160)
        Me.lblHealthSixMonthlySumm.Name = "lblHealthSixMonthlySumm"
        Me.lblHealthSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHealthSixMonthlySumm.TabIndex = 201
        Me.lblHealthSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeSixMonthlySumm
        '
        Me.lblHomeSixMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblHomeSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeSixMonthlySumm.Location = New System.Drawing.Point(392, 136)
        Me.lblHomeSixMonthlySumm.Name = "lblHomeSixMonthlySumm"
        Me.lblHomeSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHomeSixMonthlySumm.TabIndex = 200
        Me.lblHomeSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinSixMonthlySumm
        '
        Me.lblFinSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinSixMonthlySumm.Location = New System.Drawing.Point(392, 112)
        Me.lblFinSixMonthlySumm.Name = "lblFinSixMonthlySumm"
        Me.lblFinSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblFinSixMonthlySumm.TabIndex = 199
        Me.lblFinSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFoodSixMonthlySumm
        '
        Me.lblFoodSixMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblFoodSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodSixMonthlySumm.Location = New System.Drawing.Point(392, 88)
        Me.lblFoodSixMonthlySumm.Name = "lblFoodSixMonthlySumm"
        Me.lblFoodSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblFoodSixMonthlySumm.TabIndex = 198
        Me.lblFoodSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEnterSixMonthlySumm
        '
        Me.lblEnterSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterSixMonthlySumm.Location = New System.Drawing.Point(392, 64)
        Me.lblEnterSixMonthlySumm.Name = "lblEnterSixMonthlySumm"
        Me.lblEnterSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblEnterSixMonthlySumm.TabIndex = 197
        Me.lblEnterSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChildrenSixMonthlySumm
        '
        Me.lblChildrenSixMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblChildrenSixMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenSixMonthlySumm.Location = New System.Drawing.Point(392, 40)
        Me.lblChildrenSixMonthlySumm.Name = "lblChildrenSixMonthlySumm"
        Me.lblChildrenSixMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblChildrenSixMonthlySumm.TabIndex = 196
        Me.lblChildrenSixMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPersonalQuarterlySumm
        '
        Me.lblPersonalQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalQuarterlySumm.Location = New System.Drawing.Point(320, 208)
        Me.lblPersonalQuarterlySumm.Name = "lblPersonalQuarterlySumm"
        Me.lblPersonalQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblPersonalQuarterlySumm.TabIndex = 195
        Me.lblPersonalQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOtherQuarterlySumm
        '
        Me.lblOtherQuarterlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblOtherQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherQuarterlySumm.Location = New System.Drawing.Point(320, 184)
        Me.lblOtherQuarterlySumm.Name = "lblOtherQuarterlySumm"
        Me.lblOtherQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblOtherQuarterlySumm.TabIndex = 194
        Me.lblOtherQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransQuarterlySumm
        '
        Me.lblTransQuarterlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblTransQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransQuarterlySumm.Location = New System.Drawing.Point(320, 232)
        Me.lblTransQuarterlySumm.Name = "lblTransQuarterlySumm"
        Me.lblTransQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblTransQuarterlySumm.TabIndex = 193
        Me.lblTransQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHealthQuarterlySumm
        '
        Me.lblHealthQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthQuarterlySumm.Location = New System.Drawing.Point(320, 160)
        Me.lblHealthQuarterlySumm.Name = "lblHealthQuarterlySumm"
        Me.lblHealthQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHealthQuarterlySumm.TabIndex = 192
        Me.lblHealthQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeQuarterlySumm
        '
        Me.lblHomeQuarterlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblHomeQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeQuarterlySumm.Location = New System.Drawing.Point(320, 136)
        Me.lblHomeQuarterlySumm.Name = "lblHomeQuarterlySumm"
        Me.lblHomeQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHomeQuarterlySumm.TabIndex = 191
        Me.lblHomeQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFinQuarterlySumm
        '
        Me.lblFinQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinQuarterlySumm.Location = New System.Drawing.Point(320, 112)
        Me.lblFinQuarterlySumm.Name = "lblFinQuarterlySumm"
        Me.lblFinQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblFinQuarterlySumm.TabIndex = 190
        Me.lblFinQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFoodQuarterlySumm
        '
        Me.lblFoodQuarterlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblFoodQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodQuarterlySumm.Location = New System.Drawing.Point(320, 88)
        Me.lblFoodQuarterlySumm.Name = "lblFoodQuarterlySumm"
        Me.lblFoodQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblFoodQuarterlySumm.TabIndex = 189
        Me.lblFoodQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEnterQuarterlySumm
        '
        Me.lblEnterQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterQuarterlySumm.Location = New System.Drawing.Point(320, 64)
        Me.lblEnterQuarterlySumm.Name = "lblEnterQuarterlySumm"
        Me.lblEnterQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblEnterQuarterlySumm.TabIndex = 188
        Me.lblEnterQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChildrenQuarterlySumm
        '
        Me.lblChildrenQuarterlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblChildrenQuarterlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenQuarterlySumm.Location = New System.Drawing.Point(320, 40)
        Me.lblChildrenQuarterlySumm.Name = "lblChildrenQuarterlySumm"
        Me.lblChildrenQuarterlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblChildrenQuarterlySumm.TabIndex = 187
        Me.lblChildrenQuarterlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPersonalMonthlySumm
        '
        Me.lblPersonalMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonalMonthlySumm.Location = New System.Drawing.Point(248, 208)
        Me.lblPersonalMonthlySumm.Name = "lblPersonalMonthlySumm"
        Me.lblPersonalMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblPersonalMonthlySumm.TabIndex = 186
        Me.lblPersonalMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOtherMonthlySumm
        '
        Me.lblOtherMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblOtherMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherMonthlySumm.Location = New System.Drawing.Point(248, 184)
        Me.lblOtherMonthlySumm.Name = "lblOtherMonthlySumm"
        Me.lblOtherMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblOtherMonthlySumm.TabIndex = 185
        Me.lblOtherMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTransMonthlySumm
        '
        Me.lblTransMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblTransMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransMonthlySumm.Location = New System.Drawing.Point(248, 232)
        Me.lblTransMonthlySumm.Name = "lblTransMonthlySumm"
        Me.lblTransMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblTransMonthlySumm.TabIndex = 184
        Me.lblTransMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHealthMonthlySumm
        '
        Me.lblHealthMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHealthMonthlySumm.Location = New System.Drawing.Point(248, 160)
        Me.lblHealthMonthlySumm.Name = "lblHealthMonthlySumm"
        Me.lblHealthMonthlySumm.Size = New System.Drawing.Size(64, 16)
        Me.lblHealthMonthlySumm.TabIndex = 183
        Me.lblHealthMonthlySumm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeMonthlySumm
        '
        Me.lblHomeMonthlySumm.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblHomeMonthlySumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeMonthlySumm.Location = New System.Drawing.Point(248, 136)
    End Sub


#End Region


End Class
