Imports DevExpress.XtraBars

Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modControlArrays
Imports CalvaNia.modErrorCodes
Imports DevExpress.XtraEditors

Module modCollectionsEnableFormSettings
	''' <summary>
	''' This procedure allows the user to enable/disable the set of front closure control based on the neckline selected and garment style being worked on.
	''' </summary>
	''' <param name="bEnabled"></param>
	''' <remarks></remarks>
	Friend Sub EnableCollectionsFrontClosures(ByVal bEnabled As Boolean)
		Try
            ' Only closure buttons 0, 1, 2, 3, 5 and 15 are toggled; all other buttons keep their
            ' current state.
            UClosureBtns(0).Enabled = bEnabled
            UClosureBtns(1).Enabled = bEnabled
            UClosureBtns(2).Enabled = bEnabled
            UClosureBtns(3).Enabled = bEnabled
            UClosureBtns(5).Enabled = bEnabled
            UClosureBtns(15).Enabled = bEnabled

            ' Only closures 1 and 2 enable cmbButton here, and bEnabled is not consulted.
            Select Case udtStyle.UClosure
                Case 1, 2
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select

            Select Case udtStyle.FNeckline
                ' These necklines leave the buttons exactly as they were set above.
                Case 1, 2, 4, 6, 22, 23, 33, 35   	'Choice, Jewel, Round, Shirt, Tunic, Traditional Round, Crew, Scoop, Squash
                ' The halter neckline rules out closures 1 to 3. A stored closure in that range
                ' falls back to 0, and that button is checked so the selection matches the stored
                ' value.
                Case 43 'Blouse Halter Style Neckline enabled
                    UClosureBtns(1).Enabled = False
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(3).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                            cmbButton.Enabled = False
                    End Select

                ' These necklines rule out closure 2, and a stored 2 is moved to 3, the front
                ' zipper.
                Case 9, 10, 18, 42, 46, 47, 52, 55  	'Upper Stock, Tuxedo Stysist Neckline
                    UClosureBtns(2).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 2
                            udtStyle.UClosure = 3
                            udtStyleText.UClosure = "Front Zipper"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                            cmbButton.Enabled = False
                    End Select
            End Select
        Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure allow the user to enable/disable back closure screen controls in the CollectionsTechSupp form
	''' </summary>
	''' <param name="bEnabled"></param>
	''' <remarks></remarks>
	Friend Sub EnableCollectionsBackClosures(ByVal bEnabled As Boolean)
		Try
            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(5).Enabled = bEnabled

            ' While gbLoadStyle is set, the loaded back closure is kept; otherwise disabling
            ' resets it to 0.
            If (gbLoadStyle = False) And (bEnabled = False) Then
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                modControlArrays.BClosureBtns(udtStyle.BClosure).Checked = True
            End If
        Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure enables hemline sweep controls within the CollectionsTechSupp form
	''' </summary>
	''' <param name="bEnabled"></param>
	''' <remarks></remarks>
	Friend Sub EnableCollectionsHemlineSweep(ByVal bEnabled As Boolean)
		Try
            HemSweepBtns(1).Enabled = bEnabled
            HemSweepBtns(2).Enabled = bEnabled
            HemSweepBtns(3).Enabled = bEnabled

            ' While gbLoadStyle is set, the loaded sweep is kept; otherwise disabling resets it to
            ' 1.
            If (bEnabled = False) And (gbLoadStyle = False) Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                modControlArrays.HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                cmbFlare.Enabled = False
                cmbFlareDepth.Enabled = False

            End If

            ' This runs after the reset, so a sweep of 2 turns the flare controls on; any other
            ' value leaves them as they are.
            If udtStyle.HemlineSweep = 2 Then
                cmbFlare.Enabled = True
                cmbFlareDepth.Enabled = True
            End If
        Catch excep As Exception
            Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
            GeneralError(sProcName, excep)
        End Try
    End Sub

	''' <summary>
	''' This procedure enables various hem treatment controls within the CollectionsTechSupp form
	''' </summary>
	''' <param name="bEnabled"></param>
	''' <remarks></remarks>
	Friend Sub EnableCollectionsHemTreatment(ByVal bEnabled As Boolean)
		Dim iIndex As Integer = 0

		Try
            ' Entries that are Nothing are skipped.
            For iIndex = 0 To HemBtns.Count - 1
                If HemBtns(iIndex) IsNot Nothing Then
                    HemBtns(iIndex).Enabled = bEnabled
                End If
            Next

            If (bEnabled = False) And (gbLoadStyle = False) Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                udtStyle.PantsHemline = 0
                udtStyleText.PantsHemline = "None"
                ' The button index is the stored value, so HemBtns(0) must exist for this reset.
                modControlArrays.HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            ' All godet and ruffle controls are cleared first, so only the treatment below can
            ' turn them back on.
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False

            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False
            Select Case udtStyle.HemlineTreatment
                Case 6
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True
                Case 1
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                Case 2, 3, 7, 8, 9, 10
                    cmbRuffleWidth.Enabled = True
            End Select

            ' The "Trimmed" lower style enables ruffle width whatever the treatment.
            Select Case udtStyleText.LStyle
                Case "Trimmed"
                    cmbRuffleWidth.Enabled = True
            End Select

            ' Disable ruffle button options if the angle or circle flare are active for First Line skirts
            Select Case giGarmentType
                ' This runs after the loop, so it disables these hem buttons even when bEnabled is
                ' True.
                Case 16, 19 	'Angle Hem and Circle Hem
                    HemBtns(8).Enabled = False
                Case 20 ' First Line Skirt
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            HemBtns(2).Enabled = False
                            HemBtns(10).Enabled = False
                    End Select
            End Select
        Catch excep As Exception
			Dim sProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
			GeneralError(sProcName, excep)
		End Try
	End Sub

	''' <summary>
	''' This procedure enables waist fit controls
	''' </summary>
	''' <param name="bEnabled"></param>
	''' <remarks></remarks>
	Friend Sub EnableCollectionsWaistFit(ByVal bEnabled As Boolean, ByVal iSelect As Integer)
        ' There is no Try block here, so any exception goes to the caller.
        WaistFitBtns(1).Enabled = bEnabled
        WaistFitBtns(2).Enabled = bEnabled

        Select Case giGarmentType
            ' Among first line skirts, only Kurti and Anarkali follow bEnabled; every other style
            ' keeps waist ease disabled.
            Case 20	'First Line Skirt - need default waist ease 2 inches
                Select Case udtStyleText.UStyle
                    Case "Kurti", "Anarkali"
                        cmbWaistEase.Enabled = bEnabled
                    Case Else
                        cmbWaistEase.Enabled = False
                End Select
            Case Else
                cmbWaistEase.Enabled = bEnabled
        End Select

		' Switch to fitted waist for First Line Pant Patterns
		If gbLoadStyle = False Then
			' iSelect 1, 2 and 3 map straight to WaistFit, and any other value leaves it
			' unchanged; while loading, iSelect is ignored.
			Select Case iSelect
				Case 1 ' Fixed Waist*
					udtStyle.WaistFit = 1
				Case 3 ' Elastic Back
					udtStyle.WaistFit = 3
				Case 2 ' Set Waist
					udtStyle.WaistFit = 2
			End Select
		End If
		' The checked button's text is copied into udtStyleText, so the text matches even when a
		' loaded WaistFit was kept. WaistFit must be a valid button index.
		WaistFitBtns(udtStyle.WaistFit).Checked = True
		udtStyleText.WaistFit = CStr(WaistFitBtns(udtStyle.WaistFit).Text)
	End Sub
End Module
