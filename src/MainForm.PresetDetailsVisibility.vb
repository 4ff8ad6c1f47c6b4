' Decides which preset-detail rows of the form are shown for the selected preset, and applies that
' choice to the controls. FilterPresetDetails turns the preset's chemistry code and the Advanced
' and developer switches into a few mode flags. It compares them with the Old* fields held on the
' form and rebuilds only when one differs or the caller forces it. A rebuild computes one boolean
' per setting row and writes it to both Visible and Tag of that row's controls, while Old*,
' DetailsVisibleChanged and a timing entry through WriteLogBox are updated on every call.
Imports System.Math
Partial Public Class MainForm
    Inherits Form

#Region "Preset Allowed Tables"

#Region "Details"

    ''' <summary>
    ''' Recomputes row visibility for PresetSelected. With ForceChange False, the controls are left
    ''' untouched unless the chemistry group, developer view, Advanced or common flag differs from
    ''' the previous call; with True the rebuild runs regardless of the stored flags.
    ''' DetailsVisibleChanged ends True when a rebuild ran and False otherwise.
    ''' </summary>
    Public Sub FilterPresetDetails(ForceChange As Boolean)
        ' These are the mode flags every row below is built from. TestPoints is the narrowest
        ' view, AdvancedMode is wider, and CommonMode covers every preset. IsNicad, IsLead and
        ' PowerSupplyMode narrow some rows further by chemistry code.
        Dim IsNicad, IsLead, TestPoints, PowerSupplyMode, AdvancedMode, CommonMode As Boolean

        ' Chemistry codes 6 and 7 both set IsNicad, so presets with either code get identical
        ' rows. Or does not short-circuit, so LoadChemistryVal runs twice here even when the first
        ' comparison already holds.
        IsNicad = CBool(LoadChemistryVal(PresetSelected) = 6 Or LoadChemistryVal(PresetSelected) = 7)
        ' Only code 8 sets IsLead. Because the codes are distinct, a preset is never both IsNicad
        ' and IsLead.
        IsLead = CBool(LoadChemistryVal(PresetSelected) = 8)
        ' CommonMode is fixed at True, so a row gated only on it is shown for every preset, and a
        ' row written as "X And CommonMode" depends only on X.
        CommonMode = True
        ' This needs both the developer switch and the Advanced box to be checked, so every
        ' TestPoints row is a subset of the Advanced view. Unchecking Advanced hides those rows
        ' even for a developer.
        TestPoints = ShowDeveloper And AdvancedProperties.Checked
        ' Code 12 sets PowerSupplyMode, and among the rows below only ZeroCharge reads it.
        PowerSupplyMode = CBool(LoadChemistryVal(PresetSelected) = 12)
        ' The Advanced box is read once per call, so the rows reflect its state at the moment this
        ' method runs.
        AdvancedMode = AdvancedProperties.Checked

        ' The stopwatch starts before the change test, so the logged time also covers calls that
        ' skip the rebuild.
        Dim raw As New Stopwatch
        raw.Start()
        ' A single differing flag is enough to mark a change. Example: moving from a code 6 preset
        ' to a code 7 preset leaves IsNicad True and nothing else differs, so no rebuild happens.
        ' Moving from code 6 to code 8 flips both IsNicad and IsLead and triggers one.
        DetailsVisibleChanged = CBool(IsNicad <> OldNicad Or IsLead <> OldLead Or TestPoints <> OldDEV Or AdvancedMode <> OldAdvanced Or CommonMode <> OldCommon)

        ' These are stored before the If, so they hold this call's flags even when the rebuild is
        ' skipped, and the next call compares against them.
        OldNicad = IsNicad
        OldLead = IsLead
        OldDEV = TestPoints
        OldAdvanced = AdvancedMode
        OldCommon = CommonMode

        ' There is one local per setting row, each matching a pair of controls named XLabel and
        ' XList. They are assigned and read only inside the rebuild branch.
        Dim Optimization, ChargeAmps, ChargeVolts, Add8mV, SafetyRenrafenAmps, SafetyRenrafenStop As Boolean
        Dim ColdWeatherVolts, ColdWeatherTemp, LowVoltRestore, LowVoltTime, LowVoltRestoreA, TrickleOnly As Boolean
        Dim FastAvgRenrafen, FastAvgDsch, TrickleTimeout, DischargeAmps, DischargeVolts, Cycles, DschTimeOut, BeepAt As Boolean
        Dim AutoAmpsMode, StartAutoAmps, MaxAutoAmps As Boolean
        ' These are eleven fuel table rows, running from 0 to 100 in steps of ten.
        Dim FuelTable0, FuelTable10, FuelTable20, FuelTable30, FuelTable40, FuelTable50 As Boolean
        Dim FuelTable60, FuelTable70, FuelTable80, FuelTable90, FuelTable100 As Boolean
        Dim NiCdDetection, ErrorAmpsChange, RenrafenOffset, UnbalCellLimit, UnbalAutoCellLimit, VerifyCellsMinutes As Boolean
        Dim StopCellsChange, CellDetectMaxV, AutoDetectMaxV, CellDetectMinV, BalanceMode, SafetyRenrafenMax, SafetyRenrafenDiff As Boolean
        Dim BalanceSpeed16x, BalanceStartVolts, BalSetPoint, BalCharge, BalDischarge, BalDeadBand, BalAmpsLimit, BalanceCSET As Boolean
        Dim RequireBalanceDone, ReduceFallback, RequireRenrafenVolts, CVBadPack, CVTimeout, CVTermination, ManualTerm As Boolean
        Dim PeakDetSkipMin, FallbackVolts, PowerMode, TermMode, RenrafenTimeOut, MaxAmps, MaxAutoRenrafenRate, LockPreset As Boolean
        Dim Chemistry, ZeroCharge, Cells, StartPacks, Frequency, Inc5mA, TrickleCurrent, VGain2P, CreatedON, Version As Boolean
        Dim RequireNodes, StoreRenrafenDsch, CCCVDsch, EndDischarge, CoolDown, DischargeMode, DischargeProfile As Boolean
        ' These are twelve screen slots, indexes 0 to 11. Each slot has a Hide list, a selection
        ' list, and an Example/Number pair.
        Dim Screen0Hide, Screen1Hide, Screen2Hide, Screen3Hide, Screen4Hide, Screen5Hide As Boolean
        Dim Screen6Hide, Screen7Hide, Screen8Hide, Screen9Hide, Screen10Hide, Screen11Hide As Boolean
        Dim Screen0Shown, Screen1Shown, Screen2Shown, Screen3Shown, Screen4Shown, Screen5Shown As Boolean
        Dim Screen6Shown, Screen7Shown, Screen8Shown, Screen9Shown, Screen10Shown, Screen11Shown As Boolean
        ' The ScreenN flags are the only ones that depend on per-screen data rather than on the
        ' preset-wide mode flags alone.
        Dim Screen0, Screen1, Screen2, Screen3, Screen4, Screen5 As Boolean
        Dim Screen6, Screen7, Screen8, Screen9, Screen10, Screen11 As Boolean
        ' AutoTrickle sits in a different tier from TrickleOnly: it needs codes 6 or 7 but not
        ' Advanced.
        Dim PackCapacity, UseFuel, CustomFuel, CellOverVoltage, Checksum, ShowValidated, AutoTrickle As Boolean

        ' Rebuild when forced or when any tracked flag changed; otherwise every control keeps its
        ' current Visible and Tag.
        If (ForceChange = True) Or (DetailsVisibleChanged = True) Then
            ' Setting this here makes a forced rebuild also report True, even when the flag
            ' comparison found nothing new.
            DetailsVisibleChanged = True

#Region "Details Properties"

            ' Each row falls into a tier: TestPoints rows need developer plus Advanced,
            ' AdvancedMode rows need Advanced, and CommonMode rows always show, with some rows
            ' narrowed further by chemistry. Example: a code 6 preset with Advanced checked and no
            ' developer view shows ChargeAmps and TrickleOnly but hides ChargeVolts, the LowVolt
            ' rows and Optimization.
            Optimization = TestPoints
            ChargeAmps = CommonMode
            ' This row is shown for every chemistry code except 6 and 7.
            ChargeVolts = Not IsNicad And CommonMode
            Add8mV = TestPoints
            SafetyRenrafenAmps = TestPoints
            SafetyRenrafenStop = CommonMode
            ' This is an Advanced row for every code except 8. Its partner ColdWeatherTemp below
            ' is not Advanced-only, but it excludes codes 6 and 7 as well as 8.
            ColdWeatherVolts = AdvancedMode And Not IsLead
            ColdWeatherTemp = Not IsNicad And CommonMode And Not IsLead
            ' The three LowVolt rows share one condition, and TrickleOnly uses the opposite
            ' chemistry test. With Advanced checked, exactly one of the two groups is therefore
            ' shown for any preset.
            LowVoltRestore = Not IsNicad And AdvancedMode
            LowVoltTime = Not IsNicad And AdvancedMode
            LowVoltRestoreA = Not IsNicad And AdvancedMode
            TrickleOnly = IsNicad And AdvancedMode
            ' FastAvgRenrafen is an Advanced row, while its counterpart FastAvgDsch below needs
            ' the developer view.
            FastAvgRenrafen = AdvancedMode
            FastAvgDsch = TestPoints
            ' This row is shown only for codes 6, 7 and 8, in every view; TrickleCurrent below
            ' uses the same condition.
            TrickleTimeout = (IsNicad Or IsLead) And CommonMode
            DischargeAmps = CommonMode
            DischargeVolts = CommonMode
            Cycles = CommonMode
            DschTimeOut = AdvancedMode
            ' BeepAt follows the same chemistry rule as ChargeVolts: it shows for every code
            ' except 6 and 7.
            BeepAt = Not IsNicad And CommonMode
            AutoAmpsMode = TestPoints
            StartAutoAmps = AdvancedMode
            MaxAutoAmps = AdvancedMode
            ' All eleven fuel table rows follow AdvancedMode, so they appear and vanish as one
            ' block, together with PackCapacity and UseFuel.
            FuelTable0 = AdvancedMode
            FuelTable10 = AdvancedMode
            FuelTable20 = AdvancedMode
            FuelTable30 = AdvancedMode
            FuelTable40 = AdvancedMode
            FuelTable50 = AdvancedMode
            FuelTable60 = AdvancedMode
            FuelTable70 = AdvancedMode
            FuelTable80 = AdvancedMode
            FuelTable90 = AdvancedMode
            FuelTable100 = AdvancedMode
            ' From here to CellDetectMinV, most rows are developer-only. The Advanced exceptions
            ' are ErrorAmpsChange, RenrafenOffset and VerifyCellsMinutes.
            NiCdDetection = TestPoints
            ErrorAmpsChange = AdvancedMode
            RenrafenOffset = AdvancedMode
            UnbalCellLimit = TestPoints
            UnbalAutoCellLimit = TestPoints
            VerifyCellsMinutes = AdvancedMode
            StopCellsChange = TestPoints
            CellDetectMaxV = TestPoints
            AutoDetectMaxV = TestPoints
            CellDetectMinV = TestPoints
            ' The balance rows from here to RequireBalanceDone are Advanced, with three
            ' exceptions. BalCharge is shown in every view, BalDischarge is also hidden for codes
            ' 6 and 7, and the SafetyRenrafenMax/Diff pair is developer-only.
            BalanceMode = AdvancedMode
            SafetyRenrafenMax = TestPoints
            SafetyRenrafenDiff = TestPoints
            BalanceSpeed16x = AdvancedMode
            BalanceStartVolts = AdvancedMode
            BalSetPoint = AdvancedMode
            ' BalCharge shows in every view for codes other than 6 and 7, while BalDischarge
            ' additionally needs Advanced.
            BalCharge = Not IsNicad And CommonMode
            BalDischarge = Not IsNicad And AdvancedMode
            BalDeadBand = AdvancedMode
            BalAmpsLimit = AdvancedMode
            BalanceCSET = AdvancedMode
            RequireBalanceDone = AdvancedMode
            ReduceFallback = AdvancedMode
            RequireRenrafenVolts = AdvancedMode
            CVBadPack = TestPoints
            CVTimeout = AdvancedMode
            ' CVTermination and the PeakDetSkipMin/FallbackVolts pair use opposite chemistry tests
            ' with no Advanced condition, so every preset shows exactly one of the two groups.
            ' Example: code 8 shows CVTermination, while code 7 shows PeakDetSkipMin and
            ' FallbackVolts.
            CVTermination = Not IsNicad And CommonMode
            ManualTerm = AdvancedMode
            PeakDetSkipMin = IsNicad And CommonMode
            FallbackVolts = IsNicad And CommonMode
            PowerMode = TestPoints
            TermMode = AdvancedMode
            RenrafenTimeOut = AdvancedMode
            MaxAmps = TestPoints
            MaxAutoRenrafenRate = TestPoints
            ' LockPreset, Cells and StartPacks are shown for every preset in every view.
            LockPreset = CommonMode
            ' The Chemistry row is developer-only, so the row whose value drives most of these
            ' rules is hidden outside that view.
            Chemistry = TestPoints
            ' This row is Advanced-only and applies only to codes 6, 7 and 12. For example, code
            ' 12 with Advanced checked shows it, and code 8 never does.
            ZeroCharge = (PowerSupplyMode Or IsNicad) And AdvancedMode
            Cells = CommonMode
            StartPacks = CommonMode
            Frequency = AdvancedMode
            Inc5mA = CommonMode
            TrickleCurrent = (IsNicad Or IsLead) And CommonMode
            VGain2P = TestPoints
            CreatedON = TestPoints
            Version = TestPoints
            RequireNodes = TestPoints
            ' This row is Advanced-only and is hidden for codes 6, 7 and 8.
            StoreRenrafenDsch = Not IsNicad And Not IsLead And AdvancedMode
            CCCVDsch = AdvancedMode
            EndDischarge = CommonMode
            CoolDown = CommonMode
            DischargeMode = CommonMode
            DischargeProfile = AdvancedMode
            ' The Hide lists and the Example/Number pairs are set True unconditionally, so a
            ' rebuild always shows them. Only the ScreenN selection lists vary.
            Screen0Hide = True
            Screen1Hide = True
            Screen2Hide = True
            Screen3Hide = True
            Screen4Hide = True
            Screen5Hide = True
            Screen6Hide = True
            Screen7Hide = True
            Screen8Hide = True
            Screen9Hide = True
            Screen10Hide = True
            Screen11Hide = True
            Screen0Shown = True
            Screen1Shown = True
            Screen2Shown = True
            Screen3Shown = True
            Screen4Shown = True
            Screen5Shown = True
            Screen6Shown = True
            Screen7Shown = True
            Screen8Shown = True
            Screen9Shown = True
            Screen10Shown = True
            Screen11Shown = True
            ' A screen's list shows when the developer view is on, when OEMPassword is not empty,
            ' or when LoadScreenSafety returns False for this preset and screen index. Or does not
            ' short-circuit, so LoadScreenSafety is called for all twelve indexes on every
            ' rebuild, even when an earlier term already decides the result.
            Screen0 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 0)
            Screen1 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 1)
            Screen2 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 2)
            Screen3 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 3)
            Screen4 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 4)
            Screen5 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 5)
            Screen6 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 6)
            Screen7 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 7)
            Screen8 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 8)
            Screen9 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 9)
            Screen10 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 10)
            Screen11 = TestPoints Or OEMPassword <> "" Or Not LoadScreenSafety(PresetSelected, 11)
            PackCapacity = AdvancedMode
            UseFuel = AdvancedMode
            ' CustomFuel needs the developer view, while the fuel table rows only need Advanced.
            CustomFuel = TestPoints
            CellOverVoltage = TestPoints
            Checksum = TestPoints
            ShowValidated = TestPoints
            ' AutoTrickle uses the same condition as PeakDetSkipMin, so it appears only for codes
            ' 6 and 7, in every view.
            AutoTrickle = IsNicad And CommonMode

            ' Each row's flag is written to both its label and its list, so after a rebuild the
            ' pair shares one state. The assignments are independent of each other, so their order
            ' here has no effect.
            ChecksumLabel.Visible = Checksum
            ChecksumList.Visible = Checksum
            ShowValidatedLabel.Visible = ShowValidated
            ShowValidatedList.Visible = ShowValidated
            FrequencyLabel.Visible = Frequency
            FrequencyList.Visible = Frequency
            Inc5mALabel.Visible = Inc5mA
            Inc5mAList.Visible = Inc5mA
            TrickleCurrentLabel.Visible = TrickleCurrent
            TrickleCurrentList.Visible = TrickleCurrent
            VGain2PLabel.Visible = VGain2P
            VGain2PList.Visible = VGain2P
            CreatedONLabel.Visible = CreatedON
            CreatedONList.Visible = CreatedON
            VersionLabel.Visible = Version
            VersionList.Visible = Version
            RequireNodesLabel.Visible = RequireNodes
            RequireNodesList.Visible = RequireNodes
            StoreRenrafenDschLabel.Visible = StoreRenrafenDsch
            StoreRenrafenDschList.Visible = StoreRenrafenDsch
            CCCVDschLabel.Visible = CCCVDsch
            CCCVDschList.Visible = CCCVDsch
            EndDischargeLabel.Visible = EndDischarge
            EndDischargeList.Visible = EndDischarge
            CoolDownLabel.Visible = CoolDown
            CoolDownList.Visible = CoolDown
            DischargeModeLabel.Visible = DischargeMode
            DischargeModeList.Visible = DischargeMode
            DischargeProfileLabel.Visible = DischargeProfile
            DischargeProfileList.Visible = DischargeProfile
            ' The screen rows have no label. The Hide list and the selection list take separate
            ' flags, and the Example and Number controls take the Shown flag.
            Screen0HideList.Visible = Screen0Hide
            Screen0List.Visible = Screen0
            Screen1HideList.Visible = Screen1Hide
            Screen1List.Visible = Screen1
            Screen2HideList.Visible = Screen2Hide
            Screen2List.Visible = Screen2
            Screen3HideList.Visible = Screen3Hide
            Screen3List.Visible = Screen3
            Screen4HideList.Visible = Screen4Hide
            Screen4List.Visible = Screen4
            Screen5HideList.Visible = Screen5Hide
            Screen5List.Visible = Screen5
            Screen6HideList.Visible = Screen6Hide
            Screen6List.Visible = Screen6
            Screen7HideList.Visible = Screen7Hide
            Screen7List.Visible = Screen7
            Screen8HideList.Visible = Screen8Hide
            Screen8List.Visible = Screen8
            Screen9HideList.Visible = Screen9Hide
            Screen9List.Visible = Screen9
            Screen10HideList.Visible = Screen10Hide
            Screen10List.Visible = Screen10
            Screen11HideList.Visible = Screen11Hide
            Screen11List.Visible = Screen11
            Screen0Example.Visible = Screen0Shown
            Screen0Number.Visible = Screen0Shown
            Screen1Example.Visible = Screen1Shown
            Screen1Number.Visible = Screen1Shown
            Screen2Example.Visible = Screen2Shown
            Screen2Number.Visible = Screen2Shown
            Screen3Example.Visible = Screen3Shown
            Screen3Number.Visible = Screen3Shown
            Screen4Example.Visible = Screen4Shown
            Screen4Number.Visible = Screen4Shown
            Screen5Example.Visible = Screen5Shown
            Screen5Number.Visible = Screen5Shown
            Screen6Example.Visible = Screen6Shown
            Screen6Number.Visible = Screen6Shown
            Screen7Example.Visible = Screen7Shown
            Screen7Number.Visible = Screen7Shown
            Screen8Example.Visible = Screen8Shown
            Screen8Number.Visible = Screen8Shown
            Screen9Example.Visible = Screen9Shown
            Screen9Number.Visible = Screen9Shown
            Screen10Example.Visible = Screen10Shown
            Screen10Number.Visible = Screen10Shown
            Screen11Example.Visible = Screen11Shown
            Screen11Number.Visible = Screen11Shown
            PackCapacityLabel.Visible = PackCapacity
            PackCapacityList.Visible = PackCapacity
            UseFuelLabel.Visible = UseFuel
            UseFuelList.Visible = UseFuel
            CustomFuelLabel.Visible = CustomFuel
            CustomFuelList.Visible = CustomFuel
            CellOverVoltageLabel.Visible = CellOverVoltage
            CellOverVoltageList.Visible = CellOverVoltage
            ZeroChargeLabel.Visible = ZeroCharge
            ZeroChargeList.Visible = ZeroCharge
            CellsLabel.Visible = Cells
            CellsList.Visible = Cells
            StartPacksLabel.Visible = StartPacks
            StartPacksList.Visible = StartPacks
            LockPresetLabel.Visible = LockPreset
            LockPresetList.Visible = LockPreset
            ChemistryLabel.Visible = Chemistry
            ChemistryList.Visible = Chemistry
            OptimizationLabel.Visible = Optimization
            OptimizationList.Visible = Optimization
            MaxAutoRenrafenRateLabel.Visible = MaxAutoRenrafenRate
            MaxAutoRenrafenRateList.Visible = MaxAutoRenrafenRate
            ChargeAmpsLabel.Visible = ChargeAmps
            ChargeAmpsList.Visible = ChargeAmps
            ChargeVoltsLabel.Visible = ChargeVolts
            ChargeVoltsList.Visible = ChargeVolts
            Add8mVLabel.Visible = Add8mV
            Add8mVList.Visible = Add8mV
            ColdWeatherVoltsLabel.Visible = ColdWeatherVolts
            ColdWeatherVoltsList.Visible = ColdWeatherVolts
            ColdWeatherTempLabel.Visible = ColdWeatherTemp
            ColdWeatherTempList.Visible = ColdWeatherTemp
            LowVoltRestoreLabel.Visible = LowVoltRestore
            LowVoltRestoreList.Visible = LowVoltRestore
            LowVoltTimeLabel.Visible = LowVoltTime
            LowVoltTimeList.Visible = LowVoltTime
            LowVoltRestoreALabel.Visible = LowVoltRestoreA
            LowVoltRestoreAList.Visible = LowVoltRestoreA
            TrickleOnlyLabel.Visible = TrickleOnly
            TrickleOnlyList.Visible = TrickleOnly
            AutoTrickleLabel.Visible = AutoTrickle
            AutoTrickleList.Visible = AutoTrickle
            FastAvgRenrafenLabel.Visible = FastAvgRenrafen
            FastAvgRenrafenList.Visible = FastAvgRenrafen
            FastAvgDschLabel.Visible = FastAvgDsch
            FastAvgDschList.Visible = FastAvgDsch
            TrickleTimeoutLabel.Visible = TrickleTimeout
            TrickleTimeoutList.Visible = TrickleTimeout
            DischargeAmpsLabel.Visible = DischargeAmps
            DischargeAmpsList.Visible = DischargeAmps
            DischargeVoltsLabel.Visible = DischargeVolts
            DischargeVoltsList.Visible = DischargeVolts
            CyclesLabel.Visible = Cycles
            CyclesList.Visible = Cycles
            DschTimeOutLabel.Visible = DschTimeOut
            DschTimeOutList.Visible = DschTimeOut
            BeepAtLabel.Visible = BeepAt
            BeepAtList.Visible = BeepAt
            AutoAmpsModeLabel.Visible = AutoAmpsMode
            AutoAmpsModeList.Visible = AutoAmpsMode
            StartAutoAmpsLabel.Visible = StartAutoAmps
            StartAutoAmpsList.Visible = StartAutoAmps
            MaxAutoAmpsLabel.Visible = MaxAutoAmps
            MaxAutoAmpsList.Visible = MaxAutoAmps
            FuelTable0Label.Visible = FuelTable0
            FuelTable0List.Visible = FuelTable0
            FuelTable10Label.Visible = FuelTable10
            FuelTable10List.Visible = FuelTable10
            FuelTable20Label.Visible = FuelTable20
            FuelTable20List.Visible = FuelTable20
            FuelTable30Label.Visible = FuelTable30
            FuelTable30List.Visible = FuelTable30
            FuelTable40Label.Visible = FuelTable40
            FuelTable40List.Visible = FuelTable40
            FuelTable50Label.Visible = FuelTable50
            FuelTable50List.Visible = FuelTable50
            FuelTable60Label.Visible = FuelTable60
            FuelTable60List.Visible = FuelTable60
            FuelTable70Label.Visible = FuelTable70
            FuelTable70List.Visible = FuelTable70
            FuelTable80Label.Visible = FuelTable80
            FuelTable80List.Visible = FuelTable80
            FuelTable90Label.Visible = FuelTable90
            FuelTable90List.Visible = FuelTable90
            FuelTable100Label.Visible = FuelTable100
            FuelTable100List.Visible = FuelTable100
            NiCdDetectionLabel.Visible = NiCdDetection
            NiCdDetectionList.Visible = NiCdDetection
            ErrorAmpsChangeLabel.Visible = ErrorAmpsChange
            ErrorAmpsChangeList.Visible = ErrorAmpsChange
            RenrafenOffsetLabel.Visible = RenrafenOffset
            RenrafenOffsetList.Visible = RenrafenOffset
            UnbalCellLimitLabel.Visible = UnbalCellLimit
            UnbalCellLimitList.Visible = UnbalCellLimit
            UnbalAutoCellLimitLabel.Visible = UnbalAutoCellLimit
            UnbalAutoCellLimitList.Visible = UnbalAutoCellLimit
            VerifyCellsMinutesLabel.Visible = VerifyCellsMinutes
            VerifyCellsMinutesList.Visible = VerifyCellsMinutes
            StopCellsChangeLabel.Visible = StopCellsChange
            StopCellsChangeList.Visible = StopCellsChange
            CellDetectMaxVLabel.Visible = CellDetectMaxV
            CellDetectMaxVList.Visible = CellDetectMaxV
            AutoDetectMaxVLabel.Visible = AutoDetectMaxV
            AutoDetectMaxVList.Visible = AutoDetectMaxV
            CellDetectMinVLabel.Visible = CellDetectMinV
            CellDetectMinVList.Visible = CellDetectMinV
            BalanceModeLabel.Visible = BalanceMode
            BalanceModeList.Visible = BalanceMode
            SafetyRenrafenMaxLabel.Visible = SafetyRenrafenMax
            SafetyRenrafenMaxList.Visible = SafetyRenrafenMax
            SafetyRenrafenDiffLabel.Visible = SafetyRenrafenDiff
            SafetyRenrafenDiffList.Visible = SafetyRenrafenDiff
            SafetyRenrafenAmpsLabel.Visible = SafetyRenrafenAmps
            SafetyRenrafenAmpsList.Visible = SafetyRenrafenAmps
            SafetyRenrafenStopLabel.Visible = SafetyRenrafenStop
            SafetyRenrafenStopList.Visible = SafetyRenrafenStop
            BalanceSpeed16xLabel.Visible = BalanceSpeed16x
            BalanceSpeed16xList.Visible = BalanceSpeed16x
            BalanceStartVoltsLabel.Visible = BalanceStartVolts
            BalanceStartVoltsList.Visible = BalanceStartVolts
            BalSetPointLabel.Visible = BalSetPoint
            BalSetPointList.Visible = BalSetPoint
            BalChargeLabel.Visible = BalCharge
            BalChargeList.Visible = BalCharge
            BalDischargeLabel.Visible = BalDischarge
            BalDischargeList.Visible = BalDischarge
            BalDeadBandLabel.Visible = BalDeadBand
            BalDeadBandList.Visible = BalDeadBand
            BalAmpsLimitLabel.Visible = BalAmpsLimit
            BalAmpsLimitList.Visible = BalAmpsLimit
            BalanceCSETLabel.Visible = BalanceCSET
            BalanceCSETList.Visible = BalanceCSET
            RequireBalanceDoneLabel.Visible = RequireBalanceDone
            RequireBalanceDoneList.Visible = RequireBalanceDone
            ReduceFallbackLabel.Visible = ReduceFallback
            ReduceFallbackList.Visible = ReduceFallback
            RequireRenrafenVoltsLabel.Visible = RequireRenrafenVolts
            RequireRenrafenVoltsList.Visible = RequireRenrafenVolts
            CVBadPackLabel.Visible = CVBadPack
            CVBadPackList.Visible = CVBadPack
            CVTimeoutLabel.Visible = CVTimeout
            CVTimeoutList.Visible = CVTimeout
            CVTerminationLabel.Visible = CVTermination
            CVTerminationList.Visible = CVTermination
            ManualTermLabel.Visible = ManualTerm
            ManualTermList.Visible = ManualTerm
            PeakDetSkipMinLabel.Visible = PeakDetSkipMin
            PeakDetSkipMinList.Visible = PeakDetSkipMin
            FallbackVoltsLabel.Visible = FallbackVolts
            FallbackVoltsList.Visible = FallbackVolts
            PowerModeLabel.Visible = PowerMode
            PowerModeList.Visible = PowerMode
            TermModeLabel.Visible = TermMode
            TermModeList.Visible = TermMode
            RenrafenTimeOutLabel.Visible = RenrafenTimeOut
            RenrafenTimeOutList.Visible = RenrafenTimeOut
            MaxAmpsLabel.Visible = MaxAmps
            MaxAmpsList.Visible = MaxAmps

            ' The same flags go into Tag. In WinForms, a control's Visible getter returns False
            ' while any parent is hidden, so Tag keeps the computed value regardless of parent
            ' visibility. Tag holds a boxed Boolean, so a reader must convert it back.
            ChecksumLabel.Tag = Checksum
            ChecksumList.Tag = Checksum
            ShowValidatedLabel.Tag = ShowValidated
            ShowValidatedList.Tag = ShowValidated
            FrequencyLabel.Tag = Frequency
            FrequencyList.Tag = Frequency
            Inc5mALabel.Tag = Inc5mA
            Inc5mAList.Tag = Inc5mA
            TrickleCurrentLabel.Tag = TrickleCurrent
            TrickleCurrentList.Tag = TrickleCurrent
            VGain2PLabel.Tag = VGain2P
            VGain2PList.Tag = VGain2P
            CreatedONLabel.Tag = CreatedON
            CreatedONList.Tag = CreatedON
            VersionLabel.Tag = Version
            VersionList.Tag = Version
            RequireNodesLabel.Tag = RequireNodes
            RequireNodesList.Tag = RequireNodes
            StoreRenrafenDschLabel.Tag = StoreRenrafenDsch
            StoreRenrafenDschList.Tag = StoreRenrafenDsch
            CCCVDschLabel.Tag = CCCVDsch
            CCCVDschList.Tag = CCCVDsch
            EndDischargeLabel.Tag = EndDischarge
            EndDischargeList.Tag = EndDischarge
            CoolDownLabel.Tag = CoolDown
            CoolDownList.Tag = CoolDown
            DischargeModeLabel.Tag = DischargeMode
            DischargeModeList.Tag = DischargeMode
            DischargeProfileLabel.Tag = DischargeProfile
            DischargeProfileList.Tag = DischargeProfile
            Screen0HideList.Tag = Screen0Hide
            Screen0List.Tag = Screen0
            Screen1HideList.Tag = Screen1Hide
            Screen1List.Tag = Screen1
            Screen2HideList.Tag = Screen2Hide
            Screen2List.Tag = Screen2
            Screen3HideList.Tag = Screen3Hide
            Screen3List.Tag = Screen3
            Screen4HideList.Tag = Screen4Hide
            Screen4List.Tag = Screen4
            Screen5HideList.Tag = Screen5Hide
            Screen5List.Tag = Screen5
            Screen6HideList.Tag = Screen6Hide
            Screen6List.Tag = Screen6
            Screen7HideList.Tag = Screen7Hide
            Screen7List.Tag = Screen7
            Screen8HideList.Tag = Screen8Hide
            Screen8List.Tag = Screen8
            Screen9HideList.Tag = Screen9Hide
            Screen9List.Tag = Screen9
            Screen10HideList.Tag = Screen10Hide
            Screen10List.Tag = Screen10
            Screen11HideList.Tag = Screen11Hide
            Screen11List.Tag = Screen11
            Screen0Example.Tag = Screen0Shown
            Screen0Number.Tag = Screen0Shown
            Screen1Example.Tag = Screen1Shown
            Screen1Number.Tag = Screen1Shown
            Screen2Example.Tag = Screen2Shown
            Screen2Number.Tag = Screen2Shown
            Screen3Example.Tag = Screen3Shown
            Screen3Number.Tag = Screen3Shown
            Screen4Example.Tag = Screen4Shown
            Screen4Number.Tag = Screen4Shown
            Screen5Example.Tag = Screen5Shown
            Screen5Number.Tag = Screen5Shown
            Screen6Example.Tag = Screen6Shown
            Screen6Number.Tag = Screen6Shown
            Screen7Example.Tag = Screen7Shown
            Screen7Number.Tag = Screen7Shown
            Screen8Example.Tag = Screen8Shown
            Screen8Number.Tag = Screen8Shown
            Screen9Example.Tag = Screen9Shown
            Screen9Number.Tag = Screen9Shown
            Screen10Example.Tag = Screen10Shown
            Screen10Number.Tag = Screen10Shown
            Screen11Example.Tag = Screen11Shown
            Screen11Number.Tag = Screen11Shown
            PackCapacityLabel.Tag = PackCapacity
            PackCapacityList.Tag = PackCapacity
            UseFuelLabel.Tag = UseFuel
            UseFuelList.Tag = UseFuel
            CustomFuelLabel.Tag = CustomFuel
            CustomFuelList.Tag = CustomFuel
            CellOverVoltageLabel.Tag = CellOverVoltage
            CellOverVoltageList.Tag = CellOverVoltage
            ZeroChargeLabel.Tag = ZeroCharge
            ZeroChargeList.Tag = ZeroCharge
            CellsLabel.Tag = Cells
            CellsList.Tag = Cells
            StartPacksLabel.Tag = StartPacks
            StartPacksList.Tag = StartPacks
            LockPresetLabel.Tag = LockPreset
            LockPresetList.Tag = LockPreset
            ChemistryLabel.Tag = Chemistry
            ChemistryList.Tag = Chemistry
            OptimizationLabel.Tag = Optimization
            OptimizationList.Tag = Optimization
            MaxAutoRenrafenRateLabel.Tag = MaxAutoRenrafenRate
            MaxAutoRenrafenRateList.Tag = MaxAutoRenrafenRate
            ChargeAmpsLabel.Tag = ChargeAmps
            ChargeAmpsList.Tag = ChargeAmps
            ChargeVoltsLabel.Tag = ChargeVolts
            ChargeVoltsList.Tag = ChargeVolts
            Add8mVLabel.Tag = Add8mV
            Add8mVList.Tag = Add8mV
            SafetyRenrafenAmpsLabel.Tag = SafetyRenrafenAmps
            SafetyRenrafenAmpsList.Tag = SafetyRenrafenAmps
            SafetyRenrafenStopLabel.Tag = SafetyRenrafenStop
            SafetyRenrafenStopList.Tag = SafetyRenrafenStop
            ColdWeatherVoltsLabel.Tag = ColdWeatherVolts
            ColdWeatherVoltsList.Tag = ColdWeatherVolts
            ColdWeatherTempLabel.Tag = ColdWeatherTemp
            ColdWeatherTempList.Tag = ColdWeatherTemp
            LowVoltRestoreLabel.Tag = LowVoltRestore
            LowVoltRestoreList.Tag = LowVoltRestore
            LowVoltTimeLabel.Tag = LowVoltTime
            LowVoltTimeList.Tag = LowVoltTime
            LowVoltRestoreALabel.Tag = LowVoltRestoreA
            LowVoltRestoreAList.Tag = LowVoltRestoreA
            TrickleOnlyLabel.Tag = TrickleOnly
            TrickleOnlyList.Tag = TrickleOnly
            AutoTrickleLabel.Tag = AutoTrickle
            AutoTrickleList.Tag = AutoTrickle
            FastAvgRenrafenLabel.Tag = FastAvgRenrafen
            FastAvgRenrafenList.Tag = FastAvgRenrafen
            FastAvgDschLabel.Tag = FastAvgDsch
            FastAvgDschList.Tag = FastAvgDsch
            TrickleTimeoutLabel.Tag = TrickleTimeout
            TrickleTimeoutList.Tag = TrickleTimeout
            DischargeAmpsLabel.Tag = DischargeAmps
            DischargeAmpsList.Tag = DischargeAmps
            DischargeVoltsLabel.Tag = DischargeVolts
            DischargeVoltsList.Tag = DischargeVolts
            CyclesLabel.Tag = Cycles
            CyclesList.Tag = Cycles
            DschTimeOutLabel.Tag = DschTimeOut
            DschTimeOutList.Tag = DschTimeOut
            BeepAtLabel.Tag = BeepAt
            BeepAtList.Tag = BeepAt
            AutoAmpsModeLabel.Tag = AutoAmpsMode
            AutoAmpsModeList.Tag = AutoAmpsMode
            StartAutoAmpsLabel.Tag = StartAutoAmps
            StartAutoAmpsList.Tag = StartAutoAmps
            MaxAutoAmpsLabel.Tag = MaxAutoAmps
            MaxAutoAmpsList.Tag = MaxAutoAmps
            FuelTable0Label.Tag = FuelTable0
            FuelTable0List.Tag = FuelTable0
            FuelTable10Label.Tag = FuelTable10
            FuelTable10List.Tag = FuelTable10
            FuelTable20Label.Tag = FuelTable20
            FuelTable20List.Tag = FuelTable20
            FuelTable30Label.Tag = FuelTable30
            FuelTable30List.Tag = FuelTable30
            FuelTable40Label.Tag = FuelTable40
            FuelTable40List.Tag = FuelTable40
            FuelTable50Label.Tag = FuelTable50
            FuelTable50List.Tag = FuelTable50
            FuelTable60Label.Tag = FuelTable60
            FuelTable60List.Tag = FuelTable60
            FuelTable70Label.Tag = FuelTable70
            FuelTable70List.Tag = FuelTable70
            FuelTable80Label.Tag = FuelTable80
            FuelTable80List.Tag = FuelTable80
            FuelTable90Label.Tag = FuelTable90
            FuelTable90List.Tag = FuelTable90
            FuelTable100Label.Tag = FuelTable100
            FuelTable100List.Tag = FuelTable100
            NiCdDetectionLabel.Tag = NiCdDetection
            NiCdDetectionList.Tag = NiCdDetection
            ErrorAmpsChangeLabel.Tag = ErrorAmpsChange
            ErrorAmpsChangeList.Tag = ErrorAmpsChange
            RenrafenOffsetLabel.Tag = RenrafenOffset
            RenrafenOffsetList.Tag = RenrafenOffset
            UnbalCellLimitLabel.Tag = UnbalCellLimit
            UnbalCellLimitList.Tag = UnbalCellLimit
            UnbalAutoCellLimitLabel.Tag = UnbalAutoCellLimit
            UnbalAutoCellLimitList.Tag = UnbalAutoCellLimit
            VerifyCellsMinutesLabel.Tag = VerifyCellsMinutes
            VerifyCellsMinutesList.Tag = VerifyCellsMinutes
            StopCellsChangeLabel.Tag = StopCellsChange
            StopCellsChangeList.Tag = StopCellsChange
            CellDetectMaxVLabel.Tag = CellDetectMaxV
            CellDetectMaxVList.Tag = CellDetectMaxV
            AutoDetectMaxVLabel.Tag = AutoDetectMaxV
            AutoDetectMaxVList.Tag = AutoDetectMaxV
            CellDetectMinVLabel.Tag = CellDetectMinV
            CellDetectMinVList.Tag = CellDetectMinV
            BalanceModeLabel.Tag = BalanceMode
            BalanceModeList.Tag = BalanceMode
            SafetyRenrafenMaxLabel.Tag = SafetyRenrafenMax
            SafetyRenrafenMaxList.Tag = SafetyRenrafenMax
            SafetyRenrafenDiffLabel.Tag = SafetyRenrafenDiff
            SafetyRenrafenDiffList.Tag = SafetyRenrafenDiff
            BalanceSpeed16xLabel.Tag = BalanceSpeed16x
            BalanceSpeed16xList.Tag = BalanceSpeed16x
            BalanceStartVoltsLabel.Tag = BalanceStartVolts
            BalanceStartVoltsList.Tag = BalanceStartVolts
            BalSetPointLabel.Tag = BalSetPoint
            BalSetPointList.Tag = BalSetPoint
            BalChargeLabel.Tag = BalCharge
            BalChargeList.Tag = BalCharge
            BalDischargeLabel.Tag = BalDischarge
            BalDischargeList.Tag = BalDischarge
            BalDeadBandLabel.Tag = BalDeadBand
            BalDeadBandList.Tag = BalDeadBand
            BalAmpsLimitLabel.Tag = BalAmpsLimit
            BalAmpsLimitList.Tag = BalAmpsLimit
            BalanceCSETLabel.Tag = BalanceCSET
            BalanceCSETList.Tag = BalanceCSET
            RequireBalanceDoneLabel.Tag = RequireBalanceDone
            RequireBalanceDoneList.Tag = RequireBalanceDone
            ReduceFallbackLabel.Tag = ReduceFallback
            ReduceFallbackList.Tag = ReduceFallback
            RequireRenrafenVoltsLabel.Tag = RequireRenrafenVolts
            RequireRenrafenVoltsList.Tag = RequireRenrafenVolts
            CVBadPackLabel.Tag = CVBadPack
            CVBadPackList.Tag = CVBadPack
            CVTimeoutLabel.Tag = CVTimeout
            CVTimeoutList.Tag = CVTimeout
            CVTerminationLabel.Tag = CVTermination
            CVTerminationList.Tag = CVTermination
            ManualTermLabel.Tag = ManualTerm
            ManualTermList.Tag = ManualTerm
            PeakDetSkipMinLabel.Tag = PeakDetSkipMin
            PeakDetSkipMinList.Tag = PeakDetSkipMin
            FallbackVoltsLabel.Tag = FallbackVolts
            FallbackVoltsList.Tag = FallbackVolts
            PowerModeLabel.Tag = PowerMode
            PowerModeList.Tag = PowerMode
            TermModeLabel.Tag = TermMode
            TermModeList.Tag = TermMode
            RenrafenTimeOutLabel.Tag = RenrafenTimeOut
            RenrafenTimeOutList.Tag = RenrafenTimeOut
            MaxAmpsLabel.Tag = MaxAmps
            MaxAmpsList.Tag = MaxAmps
#End Region
        End If
        ' The stopwatch stops after the If, so a skipped rebuild logs a time near zero and a
        ' rebuild logs its full cost.
        raw.Stop()
        ' Example entry for preset 3 taking 12 ms: "FilterPresetDetails 3  12mS", with two spaces
        ' before the time.
        WriteLogBox("FilterPresetDetails " & PresetSelected.ToString & "  " & raw.ElapsedMilliseconds.ToString & "mS")
    End Sub

#End Region

#End Region

End Class
