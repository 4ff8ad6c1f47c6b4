' Keeps the preset settings, names and checksums held in the PresetData word-and-bit array in step
' with the form. SavePresetDetails pushes each enabled settings list into its Save routine.
' CalcPresetChecksum and SaveSegmentsChecksums fold runs of 16-bit words into running checksums,
' and ValidPresetChecksum compares a stored checksum with a fresh one. The name routines pack two
' 8-bit characters per word, starting at PStart(PNum)+2, and store a new checksum after writing.
' The text helpers turn a preset number and its stored or manual settings into labels, which
' ShowPresetNumber spreads over menus and group captions.
Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Writes the text of every enabled settings list through its Save routine, in a fixed order; a
	''' disabled list leaves its stored value as it is. Lists that hold one field at several indexes
	''' share a routine: the twelve screen lists pass indexes 0 to 11, and the eleven fuel table
	''' lists pass 0 to 100 in steps of 10. The whole pass is timed, and the elapsed milliseconds
	''' are logged with the preset number.
	''' </summary>
	Public Sub SavePresetDetails()
		Dim TempStopWatch As New System.Diagnostics.Stopwatch
		TempStopWatch.Start()
		If OptimizationList.Enabled Then SaveOptimization(OptimizationList.Text)
		If PowerModeList.Enabled Then SavePowerMode(PowerModeList.Text, False)
		If ChargeAmpsList.Enabled Then SaveChargeAmps(ChargeAmpsList.Text)
		If FrequencyList.Enabled Then SaveFrequency(FrequencyList.Text)
		If Inc5mAList.Enabled Then SaveInc5mA(Inc5mAList.Text)
		If BalanceModeList.Enabled Then SaveBalanceMode(BalanceModeList.Text, False)
		If LockPresetList.Enabled Then SaveLockPreset(LockPresetList.Text)
		If CyclesList.Enabled Then SaveCycles(CyclesList.Text, False)
		If ChargeVoltsList.Enabled Then SaveChargeVolts(ChargeVoltsList.Text)
		If Add8mVList.Enabled Then SaveAdd8mV(Add8mVList.Text)
		If MaxAutoRenrafenRateList.Enabled Then SaveMaxAutoRenrafenRate(MaxAutoRenrafenRateList.Text)
		If DischargeVoltsList.Enabled Then SaveDischargeVolts(DischargeVoltsList.Text, False)
		If PackCapacityList.Enabled Then SavePackCapacity(PackCapacityList.Text)
		If CellsList.Enabled Then SaveCells(CellsList.Text)
		If StartPacksList.Enabled Then SaveStartPacks(StartPacksList.Text, PresetSelected)
		If TermModeList.Enabled Then SaveTermMode(TermModeList.Text)
		If SafetyRenrafenMaxList.Enabled Then SaveSafetyRenrafenMax(SafetyRenrafenMaxList.Text, False)
		If SafetyRenrafenDiffList.Enabled Then SaveSafetyRenrafenDiff(SafetyRenrafenDiffList.Text, False)
		If DischargeAmpsList.Enabled Then SaveDischargeAmps(DischargeAmpsList.Text, False)
		If CVTerminationList.Enabled Then SaveCVTermination(CVTerminationList.Text)
		If ManualTermList.Enabled Then SaveManualTerm(ManualTermList.Text)
		If BalanceSpeed16xList.Enabled Then SaveBalanceSpeed16x(BalanceSpeed16xList.Text)
		If BalanceStartVoltsList.Enabled Then SaveBalanceStartVolts(BalanceStartVoltsList.Text)
		If BalAmpsLimitList.Enabled Then SaveBalAmpsLimit(BalAmpsLimitList.Text)
		If BalSetPointList.Enabled Then SaveBalSetPoint(BalSetPointList.Text)
		If MaxAmpsList.Enabled Then SaveMaxAmps(MaxAmpsList.Text)
		If RenrafenTimeOutList.Enabled Then SaveRenrafenTimeOut(RenrafenTimeOutList.Text)
		If CellDetectMaxVList.Enabled Then SaveCellDetectMaxV(CellDetectMaxVList.Text)
		If AutoDetectMaxVList.Enabled Then SaveAutoDetectMaxV(AutoDetectMaxVList.Text)
		If CellDetectMinVList.Enabled Then SaveCellDetectMinV(CellDetectMinVList.Text)
		If PeakDetSkipMinList.Enabled Then SavePeakDetSkipMin(PeakDetSkipMinList.Text)
		If FallbackVoltsList.Enabled Then SaveFallbackVolts(FallbackVoltsList.Text)
		If TrickleCurrentList.Enabled Then SaveTrickleCurrent(TrickleCurrentList.Text)
		If UnbalCellLimitList.Enabled Then SaveUnbalCellLimit(UnbalCellLimitList.Text)
		If UnbalAutoCellLimitList.Enabled Then SaveUnbalAutoCellLimit(UnbalAutoCellLimitList.Text)
		If BeepAtList.Enabled Then SaveBeepAt(BeepAtList.Text)
		If CellOverVoltageList.Enabled Then SaveCellOverVoltage(CellOverVoltageList.Text)
		If LowVoltRestoreList.Enabled Then SaveLowVoltRestore(LowVoltRestoreList.Text, False)
		If DischargeModeList.Enabled Then SaveDischargeMode(DischargeModeList.Text)
		If DischargeProfileList.Enabled Then SaveDischargeProfile(DischargeProfileList.Text)
		If CreatedONList.Enabled Then SaveCreatedON(CreatedONList.Text, PresetSelected)
		If VersionList.Enabled Then SaveVersion(VersionList.Text, PresetSelected, False)
		If AutoAmpsModeList.Enabled Then SaveAutoAmpsMode(AutoAmpsModeList.Text)
		If ZeroChargeList.Enabled Then SaveZeroCharge(ZeroChargeList.Text)
		If BalanceCSETList.Enabled Then SaveBalanceCSET(BalanceCSETList.Text)
		If MaxAutoAmpsList.Enabled Then SaveMaxAutoAmps(MaxAutoAmpsList.Text, False)
		If StartAutoAmpsList.Enabled Then SaveStartAutoAmps(StartAutoAmpsList.Text, False)
		If RequireNodesList.Enabled Then SaveRequireNodes(RequireNodesList.Text)
		If StoreRenrafenDschList.Enabled Then SaveStoreRenrafenDsch(StoreRenrafenDschList.Text)
		If CCCVDschList.Enabled Then SaveCCCVDsch(CCCVDschList.Text)
		If EndDischargeList.Enabled Then SaveEndDischarge(EndDischargeList.Text)
		If CoolDownList.Enabled Then SaveCoolDown(CoolDownList.Text)
		If NiCdDetectionList.Enabled Then SaveNiCdDetection(NiCdDetectionList.Text)
		If ErrorAmpsChangeList.Enabled Then SaveErrorAmpsChange(ErrorAmpsChangeList.Text)
		If DschTimeOutList.Enabled Then SaveDschTimeOut(DschTimeOutList.Text)
		If Screen0HideList.Enabled Then SaveScreenHide(Screen0HideList.Text, PresetSelected, 0)
		If Screen1HideList.Enabled Then SaveScreenHide(Screen1HideList.Text, PresetSelected, 1)
		If Screen2HideList.Enabled Then SaveScreenHide(Screen2HideList.Text, PresetSelected, 2)
		If Screen3HideList.Enabled Then SaveScreenHide(Screen3HideList.Text, PresetSelected, 3)
		If Screen4HideList.Enabled Then SaveScreenHide(Screen4HideList.Text, PresetSelected, 4)
		If Screen5HideList.Enabled Then SaveScreenHide(Screen5HideList.Text, PresetSelected, 5)
		If Screen6HideList.Enabled Then SaveScreenHide(Screen6HideList.Text, PresetSelected, 6)
		If Screen7HideList.Enabled Then SaveScreenHide(Screen7HideList.Text, PresetSelected, 7)
		If Screen8HideList.Enabled Then SaveScreenHide(Screen8HideList.Text, PresetSelected, 8)
		If Screen9HideList.Enabled Then SaveScreenHide(Screen9HideList.Text, PresetSelected, 9)
		If Screen10HideList.Enabled Then SaveScreenHide(Screen10HideList.Text, PresetSelected, 10)
		If Screen11HideList.Enabled Then SaveScreenHide(Screen11HideList.Text, PresetSelected, 11)
		If FuelTable0List.Enabled Then SaveFuelTable(FuelTable0List.Text, 0)
		If FuelTable10List.Enabled Then SaveFuelTable(FuelTable10List.Text, 10)
		If FuelTable20List.Enabled Then SaveFuelTable(FuelTable20List.Text, 20)
		If FuelTable30List.Enabled Then SaveFuelTable(FuelTable30List.Text, 30)
		If FuelTable40List.Enabled Then SaveFuelTable(FuelTable40List.Text, 40)
		If FuelTable50List.Enabled Then SaveFuelTable(FuelTable50List.Text, 50)
		If FuelTable60List.Enabled Then SaveFuelTable(FuelTable60List.Text, 60)
		If FuelTable70List.Enabled Then SaveFuelTable(FuelTable70List.Text, 70)
		If FuelTable80List.Enabled Then SaveFuelTable(FuelTable80List.Text, 80)
		If FuelTable90List.Enabled Then SaveFuelTable(FuelTable90List.Text, 90)
		If FuelTable100List.Enabled Then SaveFuelTable(FuelTable100List.Text, 100)
		If RenrafenOffsetList.Enabled Then SaveRenrafenOffset(RenrafenOffsetList.Text)
		If BalChargeList.Enabled Then SaveBalCharge(BalChargeList.Text)
		If BalDischargeList.Enabled Then SaveBalDischarge(BalDischargeList.Text)
		If BalDeadBandList.Enabled Then SaveBalDeadBand(BalDeadBandList.Text)
		If VGain2PList.Enabled Then SaveVGain2P(VGain2PList.Text)
		If LowVoltTimeList.Enabled Then SaveLowVoltTime(LowVoltTimeList.Text, False)
		If LowVoltRestoreAList.Enabled Then SaveLowVoltRestoreA(LowVoltRestoreAList.Text, False)
		If SafetyRenrafenAmpsList.Enabled Then SaveSafetyRenrafenAmps(SafetyRenrafenAmpsList.Text)
		If SafetyRenrafenStopList.Enabled Then SaveSafetyRenrafenStop(SafetyRenrafenStopList.Text)
		If ChemistryList.Enabled Then SaveChemistry(ChemistryList.Text)
		If VerifyCellsMinutesList.Enabled Then SaveVerifyCellsMinutes(VerifyCellsMinutesList.Text)
		If RequireBalanceDoneList.Enabled Then SaveRequireBalanceDone(RequireBalanceDoneList.Text)
		If ReduceFallbackList.Enabled Then SaveReduceFallback(ReduceFallbackList.Text)
		If RequireRenrafenVoltsList.Enabled Then SaveRequireRenrafenVolts(RequireRenrafenVoltsList.Text)
		If CVBadPackList.Enabled Then SaveCVBadPack(CVBadPackList.Text)
		If CVTimeoutList.Enabled Then SaveCVTimeout(CVTimeoutList.Text)
		If StopCellsChangeList.Enabled Then SaveStopCellsChange(StopCellsChangeList.Text)
		If TrickleTimeoutList.Enabled Then SaveTrickleTimeout(TrickleTimeoutList.Text, False)
		If TrickleOnlyList.Enabled Then SaveTrickleOnly(TrickleOnlyList.Text, False)
		If AutoTrickleList.Enabled Then SaveAutoTrickle(AutoTrickleList.Text, False)
		If FastAvgRenrafenList.Enabled Then SaveFastAvgRenrafen(FastAvgRenrafenList.Text, False)
		If FastAvgDschList.Enabled Then SaveFastAvgDsch(FastAvgDschList.Text, False)
		If ColdWeatherTempList.Enabled Then SaveColdWeatherTemp(ColdWeatherTempList.Text, False)
		If ColdWeatherVoltsList.Enabled Then SaveColdWeatherVolts(ColdWeatherVoltsList.Text)
		If UseFuelList.Enabled Then SaveUseFuel(UseFuelList.Text)
		If CustomFuelList.Enabled Then SaveCustomFuel(CustomFuelList.Text)

		' The logged time covers every Save call above, including the calls for disabled lists,
		' which are skipped.
		TempStopWatch.Stop()
		WriteLogBox("SavePresetDetails " & PresetSelected.ToString & "  " & TempStopWatch.ElapsedMilliseconds.ToString & "mS")
	End Sub

	''' <summary>
	''' True when the checksum loaded for preset PNum equals one recomputed from the same buffer:
	''' PresetTemp when UseTemp is set, otherwise PresetData.
	''' </summary>
	Public Function ValidPresetChecksum(ByVal PNum As Short, ByVal UseTemp As Boolean) As Boolean
		Dim TempBool As Boolean = False
		TempBool = (LoadChecksumVal(PNum, UseTemp) = CalcPresetChecksum(PNum, UseTemp))
		Return TempBool
	End Function

	''' <summary>
	''' Gives each of 15 segments of 256 words in PresetData (words 0 to 3839) its own checksum.
	''' Words 0 to 254 of a segment are folded the same way as in CalcPresetChecksum, but seeded
	''' with 200. The result goes into the segment's last word, which is left out of its own sum.
	''' </summary>
	Public Sub SaveSegmentsChecksums()
		Dim TempBin(15) As Boolean
		Dim ChkSum As Integer
		Dim S As Short
		Dim LoopCount As Short
		Dim LoopCounter As Short
		Dim StartSegment As Short
		Dim EndSegment As Short
		StartSegment = 0
		For LoopCount = StartSegment To 14
			ChkSum = 200
			' Segment 2, for example, sums words 512 to 766.
			S = LoopCount * 256
			EndSegment = LoopCount * 256 + 254
			For LoopCounter = S To EndSegment
				TempBin(0) = PresetData(LoopCounter, 0)
				TempBin(1) = PresetData(LoopCounter, 1)
				TempBin(2) = PresetData(LoopCounter, 2)
				TempBin(3) = PresetData(LoopCounter, 3)
				TempBin(4) = PresetData(LoopCounter, 4)
				TempBin(5) = PresetData(LoopCounter, 5)
				TempBin(6) = PresetData(LoopCounter, 6)
				TempBin(7) = PresetData(LoopCounter, 7)
				TempBin(8) = PresetData(LoopCounter, 8)
				TempBin(9) = PresetData(LoopCounter, 9)
				TempBin(10) = PresetData(LoopCounter, 10)
				TempBin(11) = PresetData(LoopCounter, 11)
				TempBin(12) = PresetData(LoopCounter, 12)
				TempBin(13) = PresetData(LoopCounter, 13)
				TempBin(14) = PresetData(LoopCounter, 14)
				TempBin(15) = PresetData(LoopCounter, 15)
				ChkSum = ChkSum + bintoint(TempBin)
				' One subtraction holds the sum to 16 bits as long as each word and the running
				' sum are at most 65535; for example, 65000 + 1000 = 66000 becomes 464.
				If ChkSum > 65535 Then ChkSum = ChkSum - 65536
				' The wrapped sum is turned into bits, passed through RollLeftC and turned back,
				' so the value carried into the next word is the RollLeftC result, not the plain
				' sum.
				TempBin = Inttobin(ChkSum)
				RollLeftC(TempBin)
				ChkSum = bintoint(TempBin)
			Next
			' When a VB For loop ends, its counter is one past the upper bound, so LoopCounter
			' here is LoopCount*256+255, the segment's last word; for segment 2 the checksum lands
			' in word 767. Changing the inner loop's bounds moves where the checksum is written.
			TempBin = Inttobin(ChkSum)
			PresetData(LoopCounter, 0) = TempBin(0)
			PresetData(LoopCounter, 1) = TempBin(1)
			PresetData(LoopCounter, 2) = TempBin(2)
			PresetData(LoopCounter, 3) = TempBin(3)
			PresetData(LoopCounter, 4) = TempBin(4)
			PresetData(LoopCounter, 5) = TempBin(5)
			PresetData(LoopCounter, 6) = TempBin(6)
			PresetData(LoopCounter, 7) = TempBin(7)
			PresetData(LoopCounter, 8) = TempBin(8)
			PresetData(LoopCounter, 9) = TempBin(9)
			PresetData(LoopCounter, 10) = TempBin(10)
			PresetData(LoopCounter, 11) = TempBin(11)
			PresetData(LoopCounter, 12) = TempBin(12)
			PresetData(LoopCounter, 13) = TempBin(13)
			PresetData(LoopCounter, 14) = TempBin(14)
			PresetData(LoopCounter, 15) = TempBin(15)
		Next
	End Sub

	''' <summary>
	''' Folds the 50 words from PStart(PNum) to PStart(PNum)+49 into a 16-bit value seeded with 45.
	''' It uses the same add, wrap and RollLeftC steps as SaveSegmentsChecksums, reading PresetTemp
	''' when UseTemp is set and PresetData otherwise.
	''' </summary>
	Public Function CalcPresetChecksum(ByVal PNum As Short, ByVal UseTemp As Boolean) As Integer
		Dim TempBin(15) As Boolean
		Dim Chksum As Integer
		Dim PresetCounter As Short
		Dim Start As Short
		Dim Finish As Short
		Start = PStart(PNum)
		' Start + 51 - 2 is Start + 49, so with PStart = 100 the loop covers words 100 to 149, and
		' word 150 is not summed.
		Finish = Start + 51 - 2
		Chksum = 45
		For PresetCounter = Start To Finish
			If UseTemp Then
				TempBin(0) = PresetTemp(PresetCounter, 0)
				TempBin(1) = PresetTemp(PresetCounter, 1)
				TempBin(2) = PresetTemp(PresetCounter, 2)
				TempBin(3) = PresetTemp(PresetCounter, 3)
				TempBin(4) = PresetTemp(PresetCounter, 4)
				TempBin(5) = PresetTemp(PresetCounter, 5)
				TempBin(6) = PresetTemp(PresetCounter, 6)
				TempBin(7) = PresetTemp(PresetCounter, 7)
				TempBin(8) = PresetTemp(PresetCounter, 8)
				TempBin(9) = PresetTemp(PresetCounter, 9)
				TempBin(10) = PresetTemp(PresetCounter, 10)
				TempBin(11) = PresetTemp(PresetCounter, 11)
				TempBin(12) = PresetTemp(PresetCounter, 12)
				TempBin(13) = PresetTemp(PresetCounter, 13)
				TempBin(14) = PresetTemp(PresetCounter, 14)
				TempBin(15) = PresetTemp(PresetCounter, 15)
			Else
				TempBin(0) = PresetData(PresetCounter, 0)
				TempBin(1) = PresetData(PresetCounter, 1)
				TempBin(2) = PresetData(PresetCounter, 2)
				TempBin(3) = PresetData(PresetCounter, 3)
				TempBin(4) = PresetData(PresetCounter, 4)
				TempBin(5) = PresetData(PresetCounter, 5)
				TempBin(6) = PresetData(PresetCounter, 6)
				TempBin(7) = PresetData(PresetCounter, 7)
				TempBin(8) = PresetData(PresetCounter, 8)
				TempBin(9) = PresetData(PresetCounter, 9)
				TempBin(10) = PresetData(PresetCounter, 10)
				TempBin(11) = PresetData(PresetCounter, 11)
				TempBin(12) = PresetData(PresetCounter, 12)
				TempBin(13) = PresetData(PresetCounter, 13)
				TempBin(14) = PresetData(PresetCounter, 14)
				TempBin(15) = PresetData(PresetCounter, 15)
			End If

			Chksum = Chksum + bintoint(TempBin)
			If Chksum > 65535 Then Chksum = Chksum - 65536
			TempBin = Inttobin(Chksum)
			RollLeftC(TempBin)
			Chksum = bintoint(TempBin)
		Next
		Return Chksum
	End Function

	''' <summary>
	''' Presets above 25 are library presets numbered again from 1, so 26 gives "Libry 1" and 30
	''' gives "Libry 5"; 25 and below are shown as the bare number.
	''' </summary>
	Public Function PresetNumText(ByVal PNum As Short) As String
		If PNum > 25 Then
			Return "Libry " & Format(PNum - 25, "0")
		Else
			Return Format(PNum, "0")
		End If
	End Function

	''' <summary>
	''' Longer form of PresetNumText with the same split at 25: 27 gives "Library Preset 2" and 3
	''' gives "Preset 3".
	''' </summary>
	Public Function PresetNumText2(ByVal PNum As Short) As String
		If PNum > 25 Then
			Return "Library Preset " & Format(PNum - 25, "0")
		Else
			Return "Preset " & Format(PNum, "0")
		End If
	End Function

	''' <summary>
	''' Relabels the menus, buttons and property group captions for PresetSelected, and sets which
	''' file-open items are enabled.
	''' </summary>
	Public Sub ShowPresetNumber()
		' This local string shadows the PresetNumText function for the rest of the method, so
		' every use below is the long PresetNumText2 label.
		Dim PresetNumText As String = PresetNumText2(PresetSelected)
		FileOpenPreset.Text = "Open &File to " & PresetNumText & "..."
		FileOpenGraphPreset.Text = "Open &Graph to " & PresetNumText & "..."
		EditCopy.Text = "&Copy " & PresetNumText
		EditCut.Text = "C&ut " & PresetNumText
		LibraryFileOpenPreset.Text = "Open &File to " & PresetNumText
		FileSavePreset.Text = "Sav&e " & PresetNumText & " to File..."
		WebEditWin.CopyPresetBut.Text = "Copy to " & PresetNumText
		FileImportFuelTable.Text = "&Import Fuel Table to " & PresetNumText

		' The web submit window is refilled only when it is open and shows a different preset from
		' the one now selected.
		If WebSubmitWin.Visible Then
			If PresetSelected <> WebSubmitWin.PresetNum Then
				WebSubmitCopyPreset(False)
				WebSubmitWin.Refresh()
				AppendStatus("Done")
			End If
		End If

		'set preset read write file permissions
		Select Case True
			' Select Case True runs the first case whose expression is True. Only advanced
			' properties together with developer mode enables the three open items for every
			' preset. Every other combination enables them only for presets up to 25, which keeps
			' them off for library presets.
			Case (AdvancedProperties.Checked And ShowDeveloper)
				FileOpenPreset.Enabled = True
				FileOpenGraphPreset.Enabled = True
				LibraryFileOpenPreset.Enabled = True
			Case (AdvancedProperties.Checked And Not ShowDeveloper)
				FileOpenPreset.Enabled = (PresetSelected <= 25)
				FileOpenGraphPreset.Enabled = (PresetSelected <= 25)
				LibraryFileOpenPreset.Enabled = (PresetSelected <= 25)
			' Case True catches whatever is left, so its result matches the case above.
			Case True
				FileOpenPreset.Enabled = (PresetSelected <= 25)
				FileOpenGraphPreset.Enabled = (PresetSelected <= 25)
				LibraryFileOpenPreset.Enabled = (PresetSelected <= 25)
		End Select

		PresetGeneral.Text = PresetNumText & "  General Properties"
		PresetDetection.Text = PresetNumText & "  Cell Detection Properties"
		PresetCharge.Text = PresetNumText & "  Charging Properties"
		PresetBalance.Text = PresetNumText & "  Balancing Properties"
		PresetTermination.Text = PresetNumText & "  Charge Termination Properties"
		PresetDischarge.Text = PresetNumText & "  Discharging Properties"
		PresetScreens.Text = PresetNumText & "  LCD Screen List"
		PresetFuel.Text = PresetNumText & "  Fuel Table Properties"
		PresetSafety.Text = PresetNumText & "  Safety Properties"
		PresetProperties.Text = PresetNumText & "  Properties"
	End Sub

	''' <summary>
	''' Reads the 28-character first name line from the 14 words starting two words into the preset.
	''' Bits 0 to 7 of each word give the first character of a pair and bits 8 to 15 give the
	''' second, so the word at PStart+2 holds characters 1 and 2. A name that trims to nothing comes
	''' back as an empty string.
	''' </summary>
	Public Function PresetNameL1Text(ByVal PNum As Short) As String
		Dim TempStr As String = ""
		Dim TempBin(8) As Boolean
		Dim Start As Short
		Dim LoopCount As Short

		Start = PStart(PNum) + (2)

		For LoopCount = 1 To 14
			TempBin(0) = PresetData(Start, 0)
			TempBin(1) = PresetData(Start, 1)
			TempBin(2) = PresetData(Start, 2)
			TempBin(3) = PresetData(Start, 3)
			TempBin(4) = PresetData(Start, 4)
			TempBin(5) = PresetData(Start, 5)
			TempBin(6) = PresetData(Start, 6)
			TempBin(7) = PresetData(Start, 7)
			TempStr = TempStr & BytetoChr(bintoDec(TempBin))
			TempBin(0) = PresetData(Start, 8)
			TempBin(1) = PresetData(Start, 9)
			TempBin(2) = PresetData(Start, 10)
			TempBin(3) = PresetData(Start, 11)
			TempBin(4) = PresetData(Start, 12)
			TempBin(5) = PresetData(Start, 13)
			TempBin(6) = PresetData(Start, 14)
			TempBin(7) = PresetData(Start, 15)
			TempStr = TempStr & BytetoChr(bintoDec(TempBin))
			Start += 1
		Next
		If Trim(TempStr) = "" Then TempStr = ""
		Return TempStr
	End Function

	''' <summary>
	''' Stores Str as the first name line of preset PNum, in the word layout that PresetNameL1Text
	''' reads, and clears the NameL1KeyPressed flag.
	''' </summary>
	Public Sub SavePresetNameL1(ByVal PNum As Short, ByVal Str As String)

		Dim TempBin(8) As Boolean
		Dim Start As Short
		Dim NewStr As String
		Dim LoopCount As Short

		NameL1KeyPressed = False

		Start = PStart(PNum) + (2)
		NewStr = ""
		' Each character is passed through ValidChr. An empty or Nothing Str skips this loop
		' because Len gives 0, and it ends up stored as a blank name.
		For LoopCount = 1 To Len(Str)
			NewStr = NewStr & ValidChr(CChar(Mid(Str, LoopCount, 1)))
		Next
		Str = NewStr
		' The name is cut or padded with spaces to exactly 28 characters, so the 14-word loop
		' below always finds two characters for each word.
		If Len(Str) > 28 Then Str = Mid(Str, 1, 28)
		If Len(Str) < 28 Then Str = Str & Space(28 - Len(Str))
		' A blank name is stored as all-zero words rather than spaces. Str is ByVal, so the filtered
		' and padded text is not handed back to the caller's name box.
		If Trim(Str) = "" Then
			Str = ""
			For LoopCount = 0 To 13
				PresetData(Start, 0) = False
				PresetData(Start, 1) = False
				PresetData(Start, 2) = False
				PresetData(Start, 3) = False
				PresetData(Start, 4) = False
				PresetData(Start, 5) = False
				PresetData(Start, 6) = False
				PresetData(Start, 7) = False
				PresetData(Start, 8) = False
				PresetData(Start, 9) = False
				PresetData(Start, 10) = False
				PresetData(Start, 11) = False
				PresetData(Start, 12) = False
				PresetData(Start, 13) = False
				PresetData(Start, 14) = False
				PresetData(Start, 15) = False
				Start += 1
			Next
		Else
			For LoopCount = 0 To 13
				' Word Start+LoopCount takes character LoopCount*2+1 in its low eight bits and
				' character LoopCount*2+2 in its high eight bits; LoopCount 13 writes characters
				' 27 and 28.
				TempBin = Dectobin(Asc(Mid(Str, LoopCount * 2 + 1, 1)))
				PresetData(Start, 0) = TempBin(0)
				PresetData(Start, 1) = TempBin(1)
				PresetData(Start, 2) = TempBin(2)
				PresetData(Start, 3) = TempBin(3)
				PresetData(Start, 4) = TempBin(4)
				PresetData(Start, 5) = TempBin(5)
				PresetData(Start, 6) = TempBin(6)
				PresetData(Start, 7) = TempBin(7)

				TempBin = Dectobin(Asc(Mid(Str, LoopCount * 2 + 2, 1)))
				PresetData(Start, 8) = TempBin(0)
				PresetData(Start, 9) = TempBin(1)
				PresetData(Start, 10) = TempBin(2)
				PresetData(Start, 11) = TempBin(3)
				PresetData(Start, 12) = TempBin(4)
				PresetData(Start, 13) = TempBin(5)
				PresetData(Start, 14) = TempBin(6)
				PresetData(Start, 15) = TempBin(7)

				Start += 1
			Next
		End If
		' The name words, PStart+2 to PStart+15, fall inside the 50 words that CalcPresetChecksum
		' sums, so the checksum is recomputed from PresetData and saved for PresetSelected.
		SaveChecksum(PresetSelected, CalcPresetChecksum(PresetSelected, False))
	End Sub

	''' <summary>
	''' Builds the automatic second name line from preset PNum's stored settings. Cases are tried in
	''' order: an "Empty" chemistry gives an empty string, and power mode 0 gives a placeholder. An
	''' auto rate above 0, with max auto rate above 0 and fuel use on, gives a C-rate label, and
	''' anything else gives a current label. Every non-empty result has a five-character middle, "
	''' BAL " or five spaces, before the cycles text.
	''' </summary>
	Public Function PresetNameL2AutoText(ByVal PNum As Short) As String
		Dim TempStr As String = ""
		Dim DisChrgAmps As Single
		Dim DisRenrafenAmps As Single
		DisRenrafenAmps = LoadChargeAmpsVal(PNum)
		DisChrgAmps = LoadDischargeAmpsVal(PNum)
		Dim Trickle As Boolean = (LoadTrickleOnlyVal(PNum) = 1)
		Select Case True
			Case LoadChemistryText(PNum) = "Empty"
				TempStr = ""
			Case LoadPowerModeVal(PNum) = 0
				TempStr = TempStr & "Set---mA"
				If LoadRequireNodesVal(PNum) = 1 Then
					TempStr = TempStr & " BAL "
				Else
					TempStr = TempStr & "     "
				End If
				TempStr = TempStr & "-Cy"
			' VB And evaluates all three loaders even when the first gives 0. An auto rate of 1.5
			' gives "SetA1.5C".
			Case (LoadAutoRenrafenRateVal(PNum) > 0 And LoadMaxAutoRenrafenRateVal(PNum) > 0 And LoadUseFuelVal(PNum) = 1)
				TempStr = TempStr & "SetA" & Format(LoadAutoRenrafenRateVal(PNum), "0.0") & "C"
				If LoadRequireNodesVal(PNum) = 1 Then
					TempStr = TempStr & " BAL "
				Else
					TempStr = TempStr & "     "
				End If
				TempStr = TempStr & LoadCyclesText2(PNum)
			Case True
				Select Case True
					' Trickle-only presets show the trickle current instead of the charge current,
					' always in mA and passed through PAD with width 3.
					Case True = Trickle
						TempStr = TempStr & "Set" & PAD(Format(LoadTrickleCurrentVal(PNum), "0"), 3) & "mA"
					' DisRenrafenAmps holds the LoadChargeAmpsVal result in mA. Below 1000 the label is
					' in mA; otherwise it is in amps, so 2500 gives "Set2.50A" and 12000 gives
					' "Set12.0A".
					Case True = (DisRenrafenAmps < 1000)
						TempStr = TempStr & "Set" & PAD(Format(DisRenrafenAmps, "0"), 3) & "mA"
					Case True = (DisRenrafenAmps < 10000)
						TempStr = TempStr & "Set" & Format(DisRenrafenAmps / 1000, "0.00") & "A"
					Case True
						TempStr = TempStr & "Set" & Format(DisRenrafenAmps / 1000, "0.0") & "A"
				End Select
				If LoadRequireNodesVal(PNum) = 1 Then
					TempStr = TempStr & " BAL "
				Else
					TempStr = TempStr & "     "
				End If
				TempStr = TempStr & LoadCyclesText2(PNum)
		End Select
		Return TempStr
	End Function

	''' <summary>
	''' Builds the same label as PresetNameL2AutoText, but the charge current and auto rate come
	''' from the ManualRenrafenAmps and ManualAutoAmps entries for Screen.Charge rather than from
	''' the stored preset. The chemistry, power mode, max rate, fuel, trickle, node and cycle tests
	''' still read preset PNum.
	''' </summary>
	Public Function PresetNameL2AutoTextRAM(ByVal PNum As Short) As String
		Dim TempStr As String = ""
		Dim DisChrgAmps As Single
		Dim DisRenrafenAmps As Single
		' The current comes from ManualRenrafenAmps scaled by 1000/600, so a value of 600 gives 1000 mA
		' and the label "Set1.00A".
		DisRenrafenAmps = ManualRenrafenAmps(Screen.Charge) * 1000 / 600
		DisChrgAmps = LoadDischargeAmpsVal(PNum)
		Dim Trickle As Boolean = (LoadTrickleOnlyVal(PNum) = 1)
		Select Case True
			Case LoadChemistryText(PNum) = "Empty"
				TempStr = ""
			Case LoadPowerModeVal(PNum) = 0
				TempStr = TempStr & "Set---mA"
				If LoadRequireNodesVal(PNum) = 1 Then
					TempStr = TempStr & " BAL "
				Else
					TempStr = TempStr & "     "
				End If
				TempStr = TempStr & "-Cy"
			' With ManualAutoAmps at 2, the label starts with "SetA2.0C".
			Case (ManualAutoAmps(Screen.Charge) > 0 And LoadMaxAutoRenrafenRateVal(PNum) > 0 And LoadUseFuelVal(PNum) = 1)
				TempStr = TempStr & "SetA" & Format(ManualAutoAmps(Screen.Charge), "0.0") & "C"
				If LoadRequireNodesVal(PNum) = 1 Then
					TempStr = TempStr & " BAL "
				Else
					TempStr = TempStr & "     "
				End If
				TempStr = TempStr & LoadCyclesText2(PNum)
			Case True
				Select Case True
					' Unlike in the stored version, the trickle case here shows the same scaled
					' current as the mA branch below, not a separate trickle current.
					Case True = Trickle
						TempStr = TempStr & "Set" & PAD(Format(DisRenrafenAmps, "0"), 3) & "mA"
					Case True = (DisRenrafenAmps < 1000)
						TempStr = TempStr & "Set" & PAD(Format(DisRenrafenAmps, "0"), 3) & "mA"
					Case True = (DisRenrafenAmps < 10000)
						TempStr = TempStr & "Set" & Format(DisRenrafenAmps / 1000, "0.00") & "A"
					Case True
						TempStr = TempStr & "Set" & Format(DisRenrafenAmps / 1000, "0.0") & "A"
				End Select
				If LoadRequireNodesVal(PNum) = 1 Then
					TempStr = TempStr & " BAL "
				Else
					TempStr = TempStr & "     "
				End If
				TempStr = TempStr & LoadCyclesText2(PNum)
		End Select
		Return TempStr
	End Function

End Class
