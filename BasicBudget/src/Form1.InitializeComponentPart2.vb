Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports DataAccessLayer


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        '
        'lblChildrenChildcare
        '
        Me.lblChildrenChildcare.TabIndex = 10
        Me.lblChildrenChildcare.Text = "Child care"
        '
        'cboPPClothing
        '
        Me.cboPPClothing.Location = New System.Drawing.Point(256, 56)
        Me.cboPPClothing.Name = "cboPPClothing"
        Me.cboPPClothing.Size = New System.Drawing.Size(112, 21)
        Me.cboPPClothing.TabIndex = 2
        '
        'cboPPChildCare
        '
        Me.cboPPChildCare.Location = New System.Drawing.Point(256, 88)
        Me.cboPPChildCare.Name = "cboPPChildCare"
        Me.cboPPChildCare.Size = New System.Drawing.Size(112, 21)
        Me.cboPPChildCare.TabIndex = 5
        '
        'btnChildrenSavedata
        '
        Me.btnChildrenSavedata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChildrenSavedata.Location = New System.Drawing.Point(16, 344)
        Me.btnChildrenSavedata.Name = "btnChildrenSavedata"
        Me.btnChildrenSavedata.Size = New System.Drawing.Size(136, 24)
        Me.btnChildrenSavedata.TabIndex = 24
        Me.btnChildrenSavedata.Text = "Save Children Data"
        Me.ttSaveData.SetToolTip(Me.btnChildrenSavedata, "Save current form data")
        '
        'lblSubTotalsClothing
        '
        Me.lblSubTotalsClothing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotalsClothing.Location = New System.Drawing.Point(408, 56)
        Me.lblSubTotalsClothing.Name = "lblSubTotalsClothing"
        Me.lblSubTotalsClothing.Size = New System.Drawing.Size(96, 16)
        Me.lblSubTotalsClothing.TabIndex = 3
        Me.lblSubTotalsClothing.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblSubTotals
        '
        Me.lblSubTotals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotals.Location = New System.Drawing.Point(400, 24)
        Me.lblSubTotals.Name = "lblSubTotals"
        Me.lblSubTotals.Size = New System.Drawing.Size(64, 16)
        Me.lblSubTotals.TabIndex = 5
        Me.lblSubTotals.Text = "Sub totals"
        '
        'lblpaymentPeriods
        '
        Me.lblpaymentPeriods.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpaymentPeriods.Location = New System.Drawing.Point(264, 24)
        Me.lblpaymentPeriods.Name = "lblpaymentPeriods"
        Me.lblpaymentPeriods.Size = New System.Drawing.Size(96, 16)
        Me.lblpaymentPeriods.TabIndex = 3
        Me.lblpaymentPeriods.Text = "Payment periods"
        '
        'lblValues
        '
        Me.lblValues.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValues.Location = New System.Drawing.Point(152, 24)
        Me.lblValues.Name = "lblValues"
        Me.lblValues.Size = New System.Drawing.Size(48, 16)
        Me.lblValues.TabIndex = 2
        Me.lblValues.Text = "Values"
        '
        'txtChildrenClothingValue
        '
        Me.txtChildrenClothingValue.Location = New System.Drawing.Point(136, 56)
        Me.txtChildrenClothingValue.Name = "txtChildrenClothingValue"
        Me.txtChildrenClothingValue.Size = New System.Drawing.Size(72, 20)
        Me.txtChildrenClothingValue.TabIndex = 1
        Me.txtChildrenClothingValue.Text = "0"
        '
        'lblChildrenClothing
        '
        Me.lblChildrenClothing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenClothing.Location = New System.Drawing.Point(16, 56)
        Me.lblChildrenClothing.Name = "lblChildrenClothing"
        Me.lblChildrenClothing.Size = New System.Drawing.Size(112, 16)
        Me.lblChildrenClothing.TabIndex = 0
        Me.lblChildrenClothing.Text = "Clothing"

        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.btnResetEntForm)
        Me.TabPage9.Controls.Add(Me.cboClubsHobbiesPP)
        Me.TabPage9.Controls.Add(Me.lblClubsHobbiesSubTotal)
        Me.TabPage9.Controls.Add(Me.txtClubsHobbiesValues)
        Me.TabPage9.Controls.Add(Me.lblClubsHobbies)
        Me.TabPage9.Controls.Add(Me.lblEnterCusOneSubTotal)
        Me.TabPage9.Controls.Add(Me.cboEnterCusOnePP)
        Me.TabPage9.Controls.Add(Me.txtEnterCusOneValue)
        Me.TabPage9.Controls.Add(Me.txtEnterCusOneName)
        Me.TabPage9.Controls.Add(Me.cboSportsFitnessPP)
        Me.TabPage9.Controls.Add(Me.lblSportsFitnessSubTotal)
        Me.TabPage9.Controls.Add(Me.txtSportsFitnessValues)
        Me.TabPage9.Controls.Add(Me.lblSportsFitness)
        Me.TabPage9.Controls.Add(Me.cboCDsDVDsPP)
        Me.TabPage9.Controls.Add(Me.lblCDsDVDsSubTotal)
        Me.TabPage9.Controls.Add(Me.txtCDsDVDsValues)
        Me.TabPage9.Controls.Add(Me.lblCDsDVDs)
        Me.TabPage9.Controls.Add(Me.cboMoviesVideosPP)
        Me.TabPage9.Controls.Add(Me.lblMoviesVideosSubTotal)
        Me.TabPage9.Controls.Add(Me.txtMoviesVideosValue)
        Me.TabPage9.Controls.Add(Me.lblMoviesVideos)
        Me.TabPage9.Controls.Add(Me.cboConcertsTheatersPP)
        Me.TabPage9.Controls.Add(Me.lblConcertsTheatersSubTotal)
        Me.TabPage9.Controls.Add(Me.txtConcertsTheatersValue)
        Me.TabPage9.Controls.Add(Me.lblConcertsTheaters)
        Me.TabPage9.Controls.Add(Me.lblEnterCaptureDate)
        Me.TabPage9.Controls.Add(Me.lblEnterCusTwoSubTotal)
        Me.TabPage9.Controls.Add(Me.cboEnterCusTwoPP)
        Me.TabPage9.Controls.Add(Me.txtEnterCusTwoValue)
        Me.TabPage9.Controls.Add(Me.txtEnterCusTwoName)
        Me.TabPage9.Controls.Add(Me.Label18)
        Me.TabPage9.Controls.Add(Me.cboRestaurantsBarsPP)
        Me.TabPage9.Controls.Add(Me.btnSaveEnterData)
        Me.TabPage9.Controls.Add(Me.lblRestaurantsBarsSubTotal)
        Me.TabPage9.Controls.Add(Me.Label20)
        Me.TabPage9.Controls.Add(Me.Label21)
        Me.TabPage9.Controls.Add(Me.Label22)
        Me.TabPage9.Controls.Add(Me.txtRestaurantsBarsValue)
        Me.TabPage9.Controls.Add(Me.lblRestaurantsBars)
        Me.TabPage9.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(728, 390)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Entertainment"
        '
        'btnResetEntForm
        '
        Me.btnResetEntForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetEntForm.Location = New System.Drawing.Point(568, 344)
        Me.btnResetEntForm.Name = "btnResetEntForm"
        Me.btnResetEntForm.Size = New System.Drawing.Size(136, 24)
        Me.btnResetEntForm.TabIndex = 45
        Me.btnResetEntForm.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetEntForm, "Revert all form data to last saved data")
        '
        'cboClubsHobbiesPP
        '
        Me.cboClubsHobbiesPP.Location = New System.Drawing.Point(256, 195)
        Me.cboClubsHobbiesPP.Name = "cboClubsHobbiesPP"
        Me.cboClubsHobbiesPP.Size = New System.Drawing.Size(112, 21)
        Me.cboClubsHobbiesPP.TabIndex = 37
        '
        'lblClubsHobbiesSubTotal
        '
        Me.lblClubsHobbiesSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClubsHobbiesSubTotal.Location = New System.Drawing.Point(408, 203)
        Me.lblClubsHobbiesSubTotal.Name = "lblClubsHobbiesSubTotal"
        Me.lblClubsHobbiesSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblClubsHobbiesSubTotal.TabIndex = 110
        '
        'txtClubsHobbiesValues
        '
        Me.txtClubsHobbiesValues.Location = New System.Drawing.Point(136, 195)
        Me.txtClubsHobbiesValues.Name = "txtClubsHobbiesValues"
        Me.txtClubsHobbiesValues.Size = New System.Drawing.Size(72, 20)
        Me.txtClubsHobbiesValues.TabIndex = 36
        Me.txtClubsHobbiesValues.Text = "0"
        '
        'lblClubsHobbies
        '
        Me.lblClubsHobbies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClubsHobbies.Location = New System.Drawing.Point(16, 195)
        Me.lblClubsHobbies.Name = "lblClubsHobbies"
        Me.lblClubsHobbies.Size = New System.Drawing.Size(112, 16)
        Me.lblClubsHobbies.TabIndex = 108
        Me.lblClubsHobbies.Text = "Clubs / Hobbies"
        '
        'lblEnterCusOneSubTotal
        '
        Me.lblEnterCusOneSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterCusOneSubTotal.Location = New System.Drawing.Point(408, 291)
        Me.lblEnterCusOneSubTotal.Name = "lblEnterCusOneSubTotal"
        Me.lblEnterCusOneSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblEnterCusOneSubTotal.TabIndex = 107
        '
        'cboEnterCusOnePP
        '
        Me.cboEnterCusOnePP.Location = New System.Drawing.Point(256, 291)
        Me.cboEnterCusOnePP.Name = "cboEnterCusOnePP"
        Me.cboEnterCusOnePP.Size = New System.Drawing.Size(112, 21)
        Me.cboEnterCusOnePP.TabIndex = 40
        '
        'txtEnterCusOneValue
        '
        Me.txtEnterCusOneValue.Location = New System.Drawing.Point(136, 291)
        Me.txtEnterCusOneValue.Name = "txtEnterCusOneValue"
        Me.txtEnterCusOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtEnterCusOneValue.TabIndex = 39
        Me.txtEnterCusOneValue.Text = "0"
        '
        'txtEnterCusOneName
        '
        Me.txtEnterCusOneName.Location = New System.Drawing.Point(16, 291)
        Me.txtEnterCusOneName.MaxLength = 50
        Me.txtEnterCusOneName.Name = "txtEnterCusOneName"
        Me.txtEnterCusOneName.Size = New System.Drawing.Size(104, 20)
        Me.txtEnterCusOneName.TabIndex = 38
        Me.txtEnterCusOneName.Text = ""
        '
        'cboSportsFitnessPP
        '
        Me.cboSportsFitnessPP.Location = New System.Drawing.Point(256, 163)
        Me.cboSportsFitnessPP.Name = "cboSportsFitnessPP"
        Me.cboSportsFitnessPP.Size = New System.Drawing.Size(112, 21)
        Me.cboSportsFitnessPP.TabIndex = 35
        '
        'lblSportsFitnessSubTotal
        '
        Me.lblSportsFitnessSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSportsFitnessSubTotal.Location = New System.Drawing.Point(408, 171)
        Me.lblSportsFitnessSubTotal.Name = "lblSportsFitnessSubTotal"
        Me.lblSportsFitnessSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblSportsFitnessSubTotal.TabIndex = 102
        '
        'txtSportsFitnessValues
        '
        Me.txtSportsFitnessValues.Location = New System.Drawing.Point(136, 163)
        Me.txtSportsFitnessValues.Name = "txtSportsFitnessValues"
        Me.txtSportsFitnessValues.Size = New System.Drawing.Size(72, 20)
        Me.txtSportsFitnessValues.TabIndex = 34
        Me.txtSportsFitnessValues.Text = "0"
        '
        'lblSportsFitness
        '
        Me.lblSportsFitness.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSportsFitness.Location = New System.Drawing.Point(16, 163)
        Me.lblSportsFitness.Name = "lblSportsFitness"
        Me.lblSportsFitness.Size = New System.Drawing.Size(112, 16)
        Me.lblSportsFitness.TabIndex = 100
        Me.lblSportsFitness.Text = "Sports / Fitness"
        '
        'cboCDsDVDsPP
        '
        Me.cboCDsDVDsPP.Location = New System.Drawing.Point(256, 131)
        Me.cboCDsDVDsPP.Name = "cboCDsDVDsPP"
        Me.cboCDsDVDsPP.Size = New System.Drawing.Size(112, 21)
        Me.cboCDsDVDsPP.TabIndex = 33
        '
        'lblCDsDVDsSubTotal
        '
        Me.lblCDsDVDsSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDsDVDsSubTotal.Location = New System.Drawing.Point(408, 139)
        Me.lblCDsDVDsSubTotal.Name = "lblCDsDVDsSubTotal"
        Me.lblCDsDVDsSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblCDsDVDsSubTotal.TabIndex = 98
        '
        'txtCDsDVDsValues
        '
        Me.txtCDsDVDsValues.Location = New System.Drawing.Point(136, 131)
        Me.txtCDsDVDsValues.Name = "txtCDsDVDsValues"
        Me.txtCDsDVDsValues.Size = New System.Drawing.Size(72, 20)
        Me.txtCDsDVDsValues.TabIndex = 32
        Me.txtCDsDVDsValues.Text = "0"
        '
        'lblCDsDVDs
        '
        Me.lblCDsDVDs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDsDVDs.Location = New System.Drawing.Point(16, 131)
        Me.lblCDsDVDs.Name = "lblCDsDVDs"
        Me.lblCDsDVDs.Size = New System.Drawing.Size(112, 16)
        Me.lblCDsDVDs.TabIndex = 96
        Me.lblCDsDVDs.Text = "CDs / DVDs"
        '
        'cboMoviesVideosPP
        '
        Me.cboMoviesVideosPP.Location = New System.Drawing.Point(256, 99)
        Me.cboMoviesVideosPP.Name = "cboMoviesVideosPP"
        Me.cboMoviesVideosPP.Size = New System.Drawing.Size(112, 21)
        Me.cboMoviesVideosPP.TabIndex = 31
        '
        'lblMoviesVideosSubTotal
        '
        Me.lblMoviesVideosSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoviesVideosSubTotal.Location = New System.Drawing.Point(408, 107)
        Me.lblMoviesVideosSubTotal.Name = "lblMoviesVideosSubTotal"
        Me.lblMoviesVideosSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblMoviesVideosSubTotal.TabIndex = 94
        '
        'txtMoviesVideosValue
        '
        Me.txtMoviesVideosValue.Location = New System.Drawing.Point(136, 99)
        Me.txtMoviesVideosValue.Name = "txtMoviesVideosValue"
        Me.txtMoviesVideosValue.Size = New System.Drawing.Size(72, 20)
        Me.txtMoviesVideosValue.TabIndex = 30
        Me.txtMoviesVideosValue.Text = "0"
        '
        'lblMoviesVideos
        '
        Me.lblMoviesVideos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoviesVideos.Location = New System.Drawing.Point(16, 99)
        Me.lblMoviesVideos.Name = "lblMoviesVideos"
        Me.lblMoviesVideos.Size = New System.Drawing.Size(112, 16)
        Me.lblMoviesVideos.TabIndex = 92
        Me.lblMoviesVideos.Text = "Movies / Videos"
        '
        'cboConcertsTheatersPP
        '
        Me.cboConcertsTheatersPP.Location = New System.Drawing.Point(256, 67)
        Me.cboConcertsTheatersPP.Name = "cboConcertsTheatersPP"
        Me.cboConcertsTheatersPP.Size = New System.Drawing.Size(112, 21)
        Me.cboConcertsTheatersPP.TabIndex = 29
        '
        'lblConcertsTheatersSubTotal
        '
        Me.lblConcertsTheatersSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConcertsTheatersSubTotal.Location = New System.Drawing.Point(408, 75)
        Me.lblConcertsTheatersSubTotal.Name = "lblConcertsTheatersSubTotal"
        Me.lblConcertsTheatersSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblConcertsTheatersSubTotal.TabIndex = 90
        '
        'txtConcertsTheatersValue
        '
        Me.txtConcertsTheatersValue.Location = New System.Drawing.Point(136, 67)
        Me.txtConcertsTheatersValue.Name = "txtConcertsTheatersValue"
        Me.txtConcertsTheatersValue.Size = New System.Drawing.Size(72, 20)
        Me.txtConcertsTheatersValue.TabIndex = 28
        Me.txtConcertsTheatersValue.Text = "0"
        '
        'lblConcertsTheaters
        '
        Me.lblConcertsTheaters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConcertsTheaters.Location = New System.Drawing.Point(16, 67)
        Me.lblConcertsTheaters.Name = "lblConcertsTheaters"
        Me.lblConcertsTheaters.Size = New System.Drawing.Size(112, 16)
        Me.lblConcertsTheaters.TabIndex = 88
        Me.lblConcertsTheaters.Text = "Concerts /  Theaters"
        '
        'lblEnterCaptureDate
        '
        Me.lblEnterCaptureDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterCaptureDate.Location = New System.Drawing.Point(184, 352)
        Me.lblEnterCaptureDate.Name = "lblEnterCaptureDate"
        Me.lblEnterCaptureDate.Size = New System.Drawing.Size(368, 24)
        Me.lblEnterCaptureDate.TabIndex = 87
        '
        'lblEnterCusTwoSubTotal
        '
        Me.lblEnterCusTwoSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterCusTwoSubTotal.Location = New System.Drawing.Point(408, 315)
        Me.lblEnterCusTwoSubTotal.Name = "lblEnterCusTwoSubTotal"
        Me.lblEnterCusTwoSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblEnterCusTwoSubTotal.TabIndex = 86
        Me.lblEnterCusTwoSubTotal.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboEnterCusTwoPP
        '
        Me.cboEnterCusTwoPP.Location = New System.Drawing.Point(256, 315)
        Me.cboEnterCusTwoPP.Name = "cboEnterCusTwoPP"
        Me.cboEnterCusTwoPP.Size = New System.Drawing.Size(112, 21)
        Me.cboEnterCusTwoPP.TabIndex = 43
        '
        'txtEnterCusTwoValue
        '
        Me.txtEnterCusTwoValue.Location = New System.Drawing.Point(136, 315)
        Me.txtEnterCusTwoValue.Name = "txtEnterCusTwoValue"
        Me.txtEnterCusTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtEnterCusTwoValue.TabIndex = 42
        Me.txtEnterCusTwoValue.Text = "0"
        '
        'txtEnterCusTwoName
        '
        Me.txtEnterCusTwoName.Location = New System.Drawing.Point(16, 315)
        Me.txtEnterCusTwoName.MaxLength = 50
        Me.txtEnterCusTwoName.Name = "txtEnterCusTwoName"
        Me.txtEnterCusTwoName.Size = New System.Drawing.Size(104, 20)
        Me.txtEnterCusTwoName.TabIndex = 41
        Me.txtEnterCusTwoName.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(24, 248)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(680, 16)
        Me.Label18.TabIndex = 82
        Me.Label18.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboRestaurantsBarsPP
        '
        Me.cboRestaurantsBarsPP.Location = New System.Drawing.Point(256, 35)
        Me.cboRestaurantsBarsPP.Name = "cboRestaurantsBarsPP"
        Me.cboRestaurantsBarsPP.Size = New System.Drawing.Size(112, 21)
        Me.cboRestaurantsBarsPP.TabIndex = 27
        '
        'btnSaveEnterData
        '
        Me.btnSaveEnterData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveEnterData.Location = New System.Drawing.Point(16, 344)
        Me.btnSaveEnterData.Name = "btnSaveEnterData"
        Me.btnSaveEnterData.Size = New System.Drawing.Size(148, 24)
        Me.btnSaveEnterData.TabIndex = 44
        Me.btnSaveEnterData.Text = "Save Entertainment Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveEnterData, "Save current form data")
        '
        'lblRestaurantsBarsSubTotal
        '
        Me.lblRestaurantsBarsSubTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestaurantsBarsSubTotal.Location = New System.Drawing.Point(408, 43)
        Me.lblRestaurantsBarsSubTotal.Name = "lblRestaurantsBarsSubTotal"
        Me.lblRestaurantsBarsSubTotal.Size = New System.Drawing.Size(96, 16)
        Me.lblRestaurantsBarsSubTotal.TabIndex = 79
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(404, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 16)
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "Sub totals"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(268, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 77
        Me.Label21.Text = "Payment periods"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(156, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 16)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "Values"
        '
        'txtRestaurantsBarsValue
        '
        Me.txtRestaurantsBarsValue.Location = New System.Drawing.Point(136, 35)
        Me.txtRestaurantsBarsValue.Name = "txtRestaurantsBarsValue"
        Me.txtRestaurantsBarsValue.Size = New System.Drawing.Size(72, 20)
        Me.txtRestaurantsBarsValue.TabIndex = 26
        Me.txtRestaurantsBarsValue.Text = "0"
        '
        'lblRestaurantsBars
        '
        Me.lblRestaurantsBars.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestaurantsBars.Location = New System.Drawing.Point(16, 35)
        Me.lblRestaurantsBars.Name = "lblRestaurantsBars"
        Me.lblRestaurantsBars.Size = New System.Drawing.Size(112, 16)
        Me.lblRestaurantsBars.TabIndex = 74
        Me.lblRestaurantsBars.Text = "Restaurants / Bars"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnResetFoodForm)
        Me.TabPage4.Controls.Add(Me.lblFoodCustOneSub)
        Me.TabPage4.Controls.Add(Me.cmbFoodCustOnePP)
        Me.TabPage4.Controls.Add(Me.txtFoodCustOneValue)
        Me.TabPage4.Controls.Add(Me.txtFoodCustNameOne)
        Me.TabPage4.Controls.Add(Me.lblFoodCaptureDate)
        Me.TabPage4.Controls.Add(Me.lblFoodCustThreeSub)
        Me.TabPage4.Controls.Add(Me.cmbFoodCustThreePP)
        Me.TabPage4.Controls.Add(Me.txtFoodCustThreeValue)
        Me.TabPage4.Controls.Add(Me.txtFoodCustNameThree)
        Me.TabPage4.Controls.Add(Me.lblFoodCustTwoSub)
        Me.TabPage4.Controls.Add(Me.cmbFoodCustTwoPP)
        Me.TabPage4.Controls.Add(Me.txtFoodCustTwoValue)
        Me.TabPage4.Controls.Add(Me.txtFoodCustNameTwo)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.lblAlcoholSub)
        Me.TabPage4.Controls.Add(Me.txtAlcoholValue)
        Me.TabPage4.Controls.Add(Me.lblAlcohol)
        Me.TabPage4.Controls.Add(Me.cmbAlcoholPP)
        Me.TabPage4.Controls.Add(Me.lblButcherSub)
        Me.TabPage4.Controls.Add(Me.txtButcherValue)
        Me.TabPage4.Controls.Add(Me.lblButcher)
        Me.TabPage4.Controls.Add(Me.cmbButcherPP)
        Me.TabPage4.Controls.Add(Me.lblFruitVegetablesSub)
        Me.TabPage4.Controls.Add(Me.txtFruitVegetablesValue)
        Me.TabPage4.Controls.Add(Me.lblFruitVegetables)
        Me.TabPage4.Controls.Add(Me.cmbSupermarketPP)
        Me.TabPage4.Controls.Add(Me.cmbFruitVegetablesPP)
        Me.TabPage4.Controls.Add(Me.btnSaveFoodData)
        Me.TabPage4.Controls.Add(Me.lblSupermarketSub)
        Me.TabPage4.Controls.Add(Me.lblHeaderST)
        Me.TabPage4.Controls.Add(Me.lblHeaderPP)
        Me.TabPage4.Controls.Add(Me.lblHeaderValues)
        Me.TabPage4.Controls.Add(Me.txtSupermarketValue)
        Me.TabPage4.Controls.Add(Me.lblSupermarket)
        Me.TabPage4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(728, 390)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Food"
        '
        'btnResetFoodForm
        '
        Me.btnResetFoodForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetFoodForm.Location = New System.Drawing.Point(568, 336)
        Me.btnResetFoodForm.Name = "btnResetFoodForm"
        Me.btnResetFoodForm.Size = New System.Drawing.Size(136, 24)
        Me.btnResetFoodForm.TabIndex = 88
        Me.btnResetFoodForm.Text = "Reset Form"
        Me.ttReset.SetToolTip(Me.btnResetFoodForm, "Revert all form data to last saved data")
        '
        'lblFoodCustOneSub
        '
        Me.lblFoodCustOneSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodCustOneSub.Location = New System.Drawing.Point(408, 224)
        Me.lblFoodCustOneSub.Name = "lblFoodCustOneSub"
        Me.lblFoodCustOneSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFoodCustOneSub.TabIndex = 103
        '
        'cmbFoodCustOnePP
        '
        Me.cmbFoodCustOnePP.Location = New System.Drawing.Point(256, 224)
        Me.cmbFoodCustOnePP.Name = "cmbFoodCustOnePP"
        Me.cmbFoodCustOnePP.Size = New System.Drawing.Size(112, 21)
        Me.cmbFoodCustOnePP.TabIndex = 80
        '
        'txtFoodCustOneValue
        '
        Me.txtFoodCustOneValue.Location = New System.Drawing.Point(136, 224)
        Me.txtFoodCustOneValue.Name = "txtFoodCustOneValue"
        Me.txtFoodCustOneValue.Size = New System.Drawing.Size(72, 20)
        Me.txtFoodCustOneValue.TabIndex = 79
        Me.txtFoodCustOneValue.Text = "0"
        '
        'txtFoodCustNameOne
        '
        Me.txtFoodCustNameOne.Location = New System.Drawing.Point(16, 224)
        Me.txtFoodCustNameOne.MaxLength = 50
        Me.txtFoodCustNameOne.Name = "txtFoodCustNameOne"
        Me.txtFoodCustNameOne.Size = New System.Drawing.Size(104, 20)
        Me.txtFoodCustNameOne.TabIndex = 78
        Me.txtFoodCustNameOne.Text = ""
        '
        'lblFoodCaptureDate
        '
        Me.lblFoodCaptureDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodCaptureDate.Location = New System.Drawing.Point(184, 343)
        Me.lblFoodCaptureDate.Name = "lblFoodCaptureDate"
        Me.lblFoodCaptureDate.Size = New System.Drawing.Size(352, 24)
        Me.lblFoodCaptureDate.TabIndex = 99
        '
        'lblFoodCustThreeSub
        '
        Me.lblFoodCustThreeSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodCustThreeSub.Location = New System.Drawing.Point(408, 287)
        Me.lblFoodCustThreeSub.Name = "lblFoodCustThreeSub"
        Me.lblFoodCustThreeSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFoodCustThreeSub.TabIndex = 98
        Me.lblFoodCustThreeSub.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbFoodCustThreePP
        '
        Me.cmbFoodCustThreePP.Location = New System.Drawing.Point(256, 287)
        Me.cmbFoodCustThreePP.Name = "cmbFoodCustThreePP"
        Me.cmbFoodCustThreePP.Size = New System.Drawing.Size(112, 21)
        Me.cmbFoodCustThreePP.TabIndex = 86
        '
        'txtFoodCustThreeValue
        '
        Me.txtFoodCustThreeValue.Location = New System.Drawing.Point(136, 287)
        Me.txtFoodCustThreeValue.Name = "txtFoodCustThreeValue"
        Me.txtFoodCustThreeValue.Size = New System.Drawing.Size(72, 20)
        Me.txtFoodCustThreeValue.TabIndex = 85
        Me.txtFoodCustThreeValue.Text = "0"
        '
        'txtFoodCustNameThree
        '
        Me.txtFoodCustNameThree.Location = New System.Drawing.Point(16, 287)
        Me.txtFoodCustNameThree.MaxLength = 50
        Me.txtFoodCustNameThree.Name = "txtFoodCustNameThree"
        Me.txtFoodCustNameThree.Size = New System.Drawing.Size(104, 20)
        Me.txtFoodCustNameThree.TabIndex = 84
        Me.txtFoodCustNameThree.Text = ""
        '
        'lblFoodCustTwoSub
        '
        Me.lblFoodCustTwoSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoodCustTwoSub.Location = New System.Drawing.Point(408, 255)
        Me.lblFoodCustTwoSub.Name = "lblFoodCustTwoSub"
        Me.lblFoodCustTwoSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFoodCustTwoSub.TabIndex = 94
        '
        'cmbFoodCustTwoPP
        '
        Me.cmbFoodCustTwoPP.Location = New System.Drawing.Point(256, 255)
        Me.cmbFoodCustTwoPP.Name = "cmbFoodCustTwoPP"
        Me.cmbFoodCustTwoPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbFoodCustTwoPP.TabIndex = 83
        '
        'txtFoodCustTwoValue
        '
        Me.txtFoodCustTwoValue.Location = New System.Drawing.Point(136, 255)
        Me.txtFoodCustTwoValue.Name = "txtFoodCustTwoValue"
        Me.txtFoodCustTwoValue.Size = New System.Drawing.Size(72, 20)
        Me.txtFoodCustTwoValue.TabIndex = 82
        Me.txtFoodCustTwoValue.Text = "0"
        '
        'txtFoodCustNameTwo
        '
        Me.txtFoodCustNameTwo.Location = New System.Drawing.Point(16, 255)
        Me.txtFoodCustNameTwo.MaxLength = 50
        Me.txtFoodCustNameTwo.Name = "txtFoodCustNameTwo"
        Me.txtFoodCustNameTwo.Size = New System.Drawing.Size(104, 20)
        Me.txtFoodCustNameTwo.TabIndex = 81
        Me.txtFoodCustNameTwo.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(680, 16)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "-------------------------------------------------- Custom categories below ----------------------------------------"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAlcoholSub
        '
        Me.lblAlcoholSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlcoholSub.Location = New System.Drawing.Point(408, 143)
        Me.lblAlcoholSub.Name = "lblAlcoholSub"
        Me.lblAlcoholSub.Size = New System.Drawing.Size(96, 16)
        Me.lblAlcoholSub.TabIndex = 89
        '
        'txtAlcoholValue
        '
        Me.txtAlcoholValue.Location = New System.Drawing.Point(136, 143)
        Me.txtAlcoholValue.Name = "txtAlcoholValue"
        Me.txtAlcoholValue.Size = New System.Drawing.Size(72, 20)
        Me.txtAlcoholValue.TabIndex = 76
        Me.txtAlcoholValue.Text = "0"
        '
        'lblAlcohol
        '
        Me.lblAlcohol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlcohol.Location = New System.Drawing.Point(16, 143)
        Me.lblAlcohol.Name = "lblAlcohol"
        Me.lblAlcohol.Size = New System.Drawing.Size(112, 16)
        Me.lblAlcohol.TabIndex = 87
        Me.lblAlcohol.Text = "Alcohol"
        '
        'cmbAlcoholPP
        '
        Me.cmbAlcoholPP.Location = New System.Drawing.Point(256, 143)
        Me.cmbAlcoholPP.Name = "cmbAlcoholPP"
        Me.cmbAlcoholPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbAlcoholPP.TabIndex = 77
        '
        'lblButcherSub
        '
        Me.lblButcherSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblButcherSub.Location = New System.Drawing.Point(408, 111)
        Me.lblButcherSub.Name = "lblButcherSub"
        Me.lblButcherSub.Size = New System.Drawing.Size(96, 16)
        Me.lblButcherSub.TabIndex = 85
        '
        'txtButcherValue
        '
        Me.txtButcherValue.Location = New System.Drawing.Point(136, 111)
        Me.txtButcherValue.Name = "txtButcherValue"
        Me.txtButcherValue.Size = New System.Drawing.Size(72, 20)
        Me.txtButcherValue.TabIndex = 74
        Me.txtButcherValue.Text = "0"
        '
        'lblButcher
        '
        Me.lblButcher.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblButcher.Location = New System.Drawing.Point(16, 111)
        Me.lblButcher.Name = "lblButcher"
        Me.lblButcher.Size = New System.Drawing.Size(112, 16)
        Me.lblButcher.TabIndex = 83
        Me.lblButcher.Text = "Butcher"
        '
        'cmbButcherPP
        '
        Me.cmbButcherPP.Location = New System.Drawing.Point(256, 111)
        Me.cmbButcherPP.Name = "cmbButcherPP"
        Me.cmbButcherPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbButcherPP.TabIndex = 75
        '
        'lblFruitVegetablesSub
        '
        Me.lblFruitVegetablesSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFruitVegetablesSub.Location = New System.Drawing.Point(408, 79)
        Me.lblFruitVegetablesSub.Name = "lblFruitVegetablesSub"
        Me.lblFruitVegetablesSub.Size = New System.Drawing.Size(96, 16)
        Me.lblFruitVegetablesSub.TabIndex = 81
        '
        'txtFruitVegetablesValue
        '
        Me.txtFruitVegetablesValue.Location = New System.Drawing.Point(136, 79)
        Me.txtFruitVegetablesValue.Name = "txtFruitVegetablesValue"
        Me.txtFruitVegetablesValue.Size = New System.Drawing.Size(72, 20)
        Me.txtFruitVegetablesValue.TabIndex = 72
        Me.txtFruitVegetablesValue.Text = "0"
        '
        'lblFruitVegetables
        '
        Me.lblFruitVegetables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFruitVegetables.Location = New System.Drawing.Point(16, 79)
        Me.lblFruitVegetables.Name = "lblFruitVegetables"
        Me.lblFruitVegetables.Size = New System.Drawing.Size(112, 16)
        Me.lblFruitVegetables.TabIndex = 79
        Me.lblFruitVegetables.Text = "Fruit / Vegetables"
        '
        'cmbSupermarketPP
        '
        Me.cmbSupermarketPP.Location = New System.Drawing.Point(256, 47)
        Me.cmbSupermarketPP.Name = "cmbSupermarketPP"
        Me.cmbSupermarketPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbSupermarketPP.TabIndex = 71
        '
        'cmbFruitVegetablesPP
        '
        Me.cmbFruitVegetablesPP.Location = New System.Drawing.Point(256, 79)
        Me.cmbFruitVegetablesPP.Name = "cmbFruitVegetablesPP"
        Me.cmbFruitVegetablesPP.Size = New System.Drawing.Size(112, 21)
        Me.cmbFruitVegetablesPP.TabIndex = 73
        '
        'btnSaveFoodData
        '
        Me.btnSaveFoodData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveFoodData.Location = New System.Drawing.Point(16, 335)
        Me.btnSaveFoodData.Name = "btnSaveFoodData"
        Me.btnSaveFoodData.Size = New System.Drawing.Size(136, 24)
        Me.btnSaveFoodData.TabIndex = 87
        Me.btnSaveFoodData.Text = "Save Food Data"
        Me.ttSaveData.SetToolTip(Me.btnSaveFoodData, "Save current form data")
        '
        'lblSupermarketSub
        '
        Me.lblSupermarketSub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupermarketSub.Location = New System.Drawing.Point(408, 55)
        Me.lblSupermarketSub.Name = "lblSupermarketSub"
        Me.lblSupermarketSub.Size = New System.Drawing.Size(96, 16)
        Me.lblSupermarketSub.TabIndex = 75
        '
        'lblHeaderST
        '
        Me.lblHeaderST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

#End Region

End Class
