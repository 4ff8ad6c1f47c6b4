' Copies the settings of the currently selected preset into the Presets screen controls, and
' rebuilds the Properties tab from a fixed list of setting names. PopulatePresetDetails calls one
' Load...Text function per control and assigns the returned string to that control's Text. Only
' some of those calls are handed PresetSelected; the rest take no argument. SetupPropertiesTab
' calls RemoveControlsFromProperties and then adds twenty settings by name. Both methods time
' their work with a Stopwatch and report the elapsed milliseconds through WriteLogBox.
Imports System.IO.Ports.SerialPort
Imports System.Runtime.InteropServices.Marshal

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every preset detail control by assigning the string returned from its matching Load
    ''' function to the control's Text. Each Load call is independent of the others and the loop has
    ''' no branching, so adding a setting means adding one more assignment line here.
    ''' </summary>
    Public Sub PopulatePresetDetails()
        Dim PresetVersionStopWatch As New Stopwatch 'time it

        ' The stopwatch starts before the first load and stops before the log write, so the
        ' reported time covers only the loads and Text assignments.
        PresetVersionStopWatch.Start()
        ' The assignments run strictly top to bottom with no exception handling here. If any Load
        ' function throws, the controls after it keep their previous Text and the timing line is
        ' never logged.
        OptimizationList.Text = LoadOptimizationText()
        PowerModeList.Text = LoadPowerModeText()
        ChargeAmpsList.Text = LoadChargeAmpsText()
        FrequencyList.Text = LoadFrequencyText()
        Inc5mAList.Text = LoadInc5mAText()
        BalanceModeList.Text = LoadBalanceModeText()
        LockPresetList.Text = LoadLockPresetText()
        ' LoadValidatedText is the first call given PresetSelected. The argument-free calls around
        ' it receive no preset number from this method.
        ShowValidatedList.Text = LoadValidatedText(PresetSelected)
        CyclesList.Text = LoadCyclesText()
        ChargeVoltsList.Text = LoadChargeVoltsText()
        Add8mVList.Text = LoadAdd8mVText()
        MaxAutoRenrafenRateList.Text = LoadMaxAutoRenrafenRateText()

        DischargeVoltsList.Text = LoadDischargeVoltsText()
        PackCapacityList.Text = LoadPackCapacityText()
        CellsList.Text = LoadCellsText()
        StartPacksList.Text = LoadStartPacksText(PresetSelected)
        TermModeList.Text = LoadTermModeText()
        SafetyRenrafenMaxList.Text = LoadSafetyRenrafenMaxText()
        SafetyRenrafenDiffList.Text = LoadSafetyRenrafenDiffText()
        DischargeAmpsList.Text = LoadDischargeAmpsText()
        CVTerminationList.Text = LoadCVTerminationText()
        ManualTermList.Text = LoadManualTermText(PresetSelected)
        BalanceSpeed16xList.Text = LoadBalanceSpeed16xText()
        BalanceStartVoltsList.Text = LoadBalanceStartVoltsText()
        BalAmpsLimitList.Text = LoadBalAmpsLimitText()
        BalSetPointList.Text = LoadBalSetPointText()
        MaxAmpsList.Text = LoadMaxAmpsText()
        RenrafenTimeOutList.Text = LoadRenrafenTimeOutText()

        CellDetectMaxVList.Text = LoadCellDetectMaxVText()
        AutoDetectMaxVList.Text = LoadAutoDetectMaxVText()
        CellDetectMinVList.Text = LoadCellDetectMinVText()
        PeakDetSkipMinList.Text = LoadPeakDetSkipMinText()
        FallbackVoltsList.Text = LoadFallbackVoltsText()
        TrickleCurrentList.Text = LoadTrickleCurrentText()

        UnbalCellLimitList.Text = LoadUnbalCellLimitText()
        UnbalAutoCellLimitList.Text = LoadUnbalAutoCellLimitText()
        BeepAtList.Text = LoadBeepAtText()
        CellOverVoltageList.Text = LoadCellOverVoltageText()
        LowVoltRestoreList.Text = LoadLowVoltRestoreText()
        DischargeModeList.Text = LoadDischargeModeText()
        DischargeProfileList.Text = LoadDischargeProfileText()

        CreatedONList.Text = LoadCreatedONText(PresetSelected) ' read date/time of the preset
        VersionList.Text = LoadVersionText(PresetSelected)

        AutoAmpsModeList.Text = LoadAutoAmpsModeText()
        ZeroChargeList.Text = LoadZeroChargeText()
        BalanceCSETList.Text = LoadBalanceCSETText()
        MaxAutoAmpsList.Text = LoadMaxAutoAmpsText()
        StartAutoAmpsList.Text = LoadStartAutoAmpsText()
        RequireNodesList.Text = LoadRequireNodesText()
        StoreRenrafenDschList.Text = LoadStoreRenrafenDschText()
        CCCVDschList.Text = LoadCCCVDschText()
        EndDischargeList.Text = LoadEndDischargeText()
        CoolDownList.Text = LoadCoolDownText()
        NiCdDetectionList.Text = LoadNiCdDetectionText()
        ErrorAmpsChangeList.Text = LoadErrorAmpsChangeText()

        ' The discharge timeout is read with the preset number, unlike the neighbouring discharge
        ' settings, which take no argument.
        DschTimeOutList.Text = LoadDschTimeOutText(PresetSelected)

        ' Screens are indexed 0 through 11, twelve in all. Each index is passed together with
        ' PresetSelected, and the control whose name carries that index receives the result.
        Screen0HideList.Text = LoadScreenHideText(PresetSelected, 0)
        Screen1HideList.Text = LoadScreenHideText(PresetSelected, 1)
        Screen2HideList.Text = LoadScreenHideText(PresetSelected, 2)
        Screen3HideList.Text = LoadScreenHideText(PresetSelected, 3)
        Screen4HideList.Text = LoadScreenHideText(PresetSelected, 4)
        Screen5HideList.Text = LoadScreenHideText(PresetSelected, 5)
        Screen6HideList.Text = LoadScreenHideText(PresetSelected, 6)
        Screen7HideList.Text = LoadScreenHideText(PresetSelected, 7)
        Screen8HideList.Text = LoadScreenHideText(PresetSelected, 8)
        Screen9HideList.Text = LoadScreenHideText(PresetSelected, 9)
        Screen10HideList.Text = LoadScreenHideText(PresetSelected, 10)
        Screen11HideList.Text = LoadScreenHideText(PresetSelected, 11)
        ' The same twelve indices are used a second time, now for each screen's example text
        ' rather than its hide setting. Screen3HideList and Screen3Example therefore both describe
        ' index 3.
        Screen0Example.Text = LoadScreenText(PresetSelected, 0)
        Screen1Example.Text = LoadScreenText(PresetSelected, 1)
        Screen2Example.Text = LoadScreenText(PresetSelected, 2)
        Screen3Example.Text = LoadScreenText(PresetSelected, 3)
        Screen4Example.Text = LoadScreenText(PresetSelected, 4)
        Screen5Example.Text = LoadScreenText(PresetSelected, 5)
        Screen6Example.Text = LoadScreenText(PresetSelected, 6)
        Screen7Example.Text = LoadScreenText(PresetSelected, 7)
        Screen8Example.Text = LoadScreenText(PresetSelected, 8)
        Screen9Example.Text = LoadScreenText(PresetSelected, 9)
        Screen10Example.Text = LoadScreenText(PresetSelected, 10)
        Screen11Example.Text = LoadScreenText(PresetSelected, 11)
        ' The fuel table is read at eleven points, from 0 to 100 in steps of 10. Each control name
        ' carries the same number it passes, for example FuelTable40List gets
        ' LoadFuelTableText(40). Adding a point needs both a new control and a new call.
        FuelTable0List.Text = LoadFuelTableText(0)
        FuelTable10List.Text = LoadFuelTableText(10)
        FuelTable20List.Text = LoadFuelTableText(20)
        FuelTable30List.Text = LoadFuelTableText(30)
        FuelTable40List.Text = LoadFuelTableText(40)
        FuelTable50List.Text = LoadFuelTableText(50)
        FuelTable60List.Text = LoadFuelTableText(60)
        FuelTable70List.Text = LoadFuelTableText(70)
        FuelTable80List.Text = LoadFuelTableText(80)
        FuelTable90List.Text = LoadFuelTableText(90)
        FuelTable100List.Text = LoadFuelTableText(100)
        RenrafenOffsetList.Text = LoadRenrafenOffsetText()
        BalChargeList.Text = LoadBalChargeText()
        BalDischargeList.Text = LoadBalDischargeText()
        BalDeadBandList.Text = LoadBalDeadBandText()
        VGain2PList.Text = LoadVGain2PText()
        LowVoltRestoreAList.Text = LoadLowVoltRestoreAText()
        LowVoltTimeList.Text = LoadLowVoltTimeText(PresetSelected)
        SafetyRenrafenAmpsList.Text = LoadSafetyRenrafenAmpsText()
        SafetyRenrafenStopList.Text = LoadSafetyRenrafenStopText()
        ' Chemistry and checksum are both looked up with the preset number.
        ChemistryList.Text = LoadChemistryText(PresetSelected)
        ChecksumList.Text = LoadChecksumText(PresetSelected)
        RequireBalanceDoneList.Text = LoadRequireBalanceDoneText()
        ReduceFallbackList.Text = LoadReduceFallbackText()
        RequireRenrafenVoltsList.Text = LoadRequireRenrafenVoltsText()
        CVBadPackList.Text = LoadCVBadPackText()
        CVTimeoutList.Text = LoadCVTimeoutText(PresetSelected)
        VerifyCellsMinutesList.Text = LoadVerifyCellsMinutesText()
        StopCellsChangeList.Text = LoadStopCellsChangeText()
        TrickleTimeoutList.Text = LoadTrickleTimeoutText()
        TrickleOnlyList.Text = LoadTrickleOnlyText()
        AutoTrickleList.Text = LoadAutoTrickleText()
        FastAvgRenrafenList.Text = LoadFastAvgRenrafenText()
        FastAvgDschList.Text = LoadFastAvgDschText()
        ColdWeatherTempList.Text = LoadColdWeatherTempText(PresetSelected)
        ColdWeatherVoltsList.Text = LoadColdWeatherVoltsText(PresetSelected)
        UseFuelList.Text = LoadUseFuelText()
        CustomFuelList.Text = LoadCustomFuelText()

        PresetVersionStopWatch.Stop()
        ' The log line joins the method name, the preset number, two spaces and the elapsed
        ' milliseconds. For example, preset 3 taking 12 ms logs "PopulatePresetDetails 3  12mS".
        WriteLogBox("PopulatePresetDetails " & PresetSelected.ToString & "  " & PresetVersionStopWatch.ElapsedMilliseconds.ToString & "mS")

        'take all the information loaded for the selected preset
        'and push it to the Presets screen Options listboxes

    End Sub

    ''' <summary>
    ''' Rebuilds the Properties tab from the setting names listed below and logs how long the
    ''' rebuild took.
    ''' </summary>
    Public Sub SetupPropertiesTab()
        Dim PropertiesTabStopwatch As New Stopwatch
        PropertiesTabStopwatch.Start()
        ' The removal runs before any add. Every call therefore begins by clearing the tab and
        ' then adds the same names again in the order given.
        RemoveControlsFromProperties()

        ' The setting names are plain strings, so the compiler does not check them against control
        ' or member names. Renaming a setting elsewhere does not update these keys, and a
        ' misspelling is only found at run time. Some keys are not the control name without
        ' "List": "AutoRenrafenRate" sits beside MaxAutoRenrafenRateList.
        AddControlToProperties("Optimization")
        ' The names are added in the order written. StartPacks comes second here, although
        ' PopulatePresetDetails loads it much later, so the two methods do not share an ordering.
        AddControlToProperties("StartPacks")
        AddControlToProperties("AutoRenrafenRate")
        AddControlToProperties("ChargeAmps")
        AddControlToProperties("ChargeVolts")
        AddControlToProperties("CVTermination")
        AddControlToProperties("BeepAt")
        AddControlToProperties("BalCharge")
        AddControlToProperties("ColdWeatherTemp")
        AddControlToProperties("TrickleCurrent")
        AddControlToProperties("TrickleTimeout")
        AddControlToProperties("FallbackVolts")
        AddControlToProperties("PeakDetSkipMin")
        AddControlToProperties("DischargeAmps")
        AddControlToProperties("DischargeMode")
        AddControlToProperties("DischargeVolts")
        AddControlToProperties("Cycles")
        AddControlToProperties("CoolDown")
        AddControlToProperties("EndDischarge")
        ' LockPreset is the last of the twenty names added.
        AddControlToProperties("LockPreset")

        ' The stopwatch stops before WriteLogBox, so the logged time excludes the log write. For
        ' example, a 5 ms rebuild logs "SetupPropertiesTab 5mS", which carries no preset number.
        PropertiesTabStopwatch.Stop()
        WriteLogBox("SetupPropertiesTab " & PropertiesTabStopwatch.ElapsedMilliseconds.ToString & "mS")
    End Sub

End Class
