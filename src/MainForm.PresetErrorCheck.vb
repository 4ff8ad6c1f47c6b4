' Checks stored battery presets against fixed limits and per-chemistry rules, collects error
' messages, marks each preset as validated or not, and shows a summary on the error tab.
' CheckPresetErrors first clears the shared error state (ERRLine, ERRText, ERRControl, ERRPreset).
' Then, for each non-empty preset in range, it resets ERRCnt and runs the common checks. Next it
' picks one chemistry branch with Select Case True, and each failed rule is reported through ERR
' or ERR2. After each preset, a zero ERRCnt saves a version and sets the validated flag; a
' non-zero count is added to the run total and clears the flag. Finally, the total sets ErrorBox,
' TabErrors and PresetErrors, and the elapsed time is logged.
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Threading
Partial Public Class MainForm
    Inherits Form


    'If any of these errors were found, pick TabErrors, right mouse up
    '  Goto Properties
    'Sets the error Preset
    Sub CheckPresetErrors(ByVal PNumStart As Int16, ByVal CheckAll As Boolean)
        ' Scratch index used only by the clearing loop below; Int16 is wide enough because that
        ' loop stops at 1000.
        Dim p As Int16
        ' Running total of error counts across all checked presets, and the only input to the
        ' summary at the end: one preset with three errors and three presets with one error each
        ' both end as "3 Errors".
        Dim EPCntAll As Int16 = 0
        ' Both branches of the CheckAll test below overwrite this, so the 75 here matters only
        ' because the full-range branch sets the same bound again.
        Dim PNumLast As Int16 = 75 'More than LAST_PRESET to have a safe error check at M8S Smart Battery Maker

        ' Set before any check and cleared only in the no-errors case at the end, so a run that
        ' finds anything, or stops with an exception, leaves PresetErrors set.
        PresetErrors = True

        ' Times the whole pass, every preset plus the error box and tab updates, for the log line
        ' written at the end.
        Dim Watch As Stopwatch = New Stopwatch()
        Watch.Start()
        Dim DebugName As String = ""

        ' A full check ignores the caller's PNumStart and walks presets 1 to 75; otherwise start
        ' and end are the same, so the loop body runs once for the given preset.
        If CheckAll Then
            PNumStart = 1
            PNumLast = 75
            DebugName = "CheckPresetErrors ALL "
        Else
            PNumLast = PNumStart
            ' The label records which preset was checked; for preset 12 it reads
            ' "CheckPresetErrors 12".
            DebugName = "CheckPresetErrors " + PNumStart.ToString
        End If


        ' Error text and line count are cleared once per run, not per preset, so the messages from
        ' every preset in the range pile up in one ERRText.
        ERRLine = 0
        ERRText = ""
        ' Clears 1001 slots, indexes 0 to 1000, of ERRControl and ERRPreset, so both arrays must
        ' reach index 1000 or this loop throws; entries from an earlier run would otherwise stay
        ' behind the new error list.
        For p = 0 To 1000
            ERRControl(p) = Nothing
            ERRPreset(p) = 0
        Next

        ' The range is inclusive, so with CheckAll the body runs up to 75 times; each pass checks
        ' one whole preset through EPNum.
        For EPNum = PNumStart To PNumLast

            ' After all checks, ERRCnt decides whether this preset is validated; this method only
            ' zeroes it, so any count comes from the calls made below for this preset.
            ERRCnt = 0 'Reset every loop
            ' Empty presets are skipped entirely: no checks, no version save, and their validated
            ' flag is left untouched.
            If Not PresetEmpty(EPNum) Then
                ' Called first for every non-empty preset, ahead of all the rules in this method.
                CheckSafetyFirst(EPNum)

                ' A chemistry of 0 is reported here, but the Select below still runs for it. With
                ' RequireNodes 0 or 1 it lands in one of the generic lithium branches, so their
                ' messages are added as well.
                If LoadChemistryVal(EPNum) = 0 Then ERR("is Empty", ChemistryList, ChemistryLabel)

                ' ERR2 takes a full sentence and one control to point at; ERR takes a short phrase
                ' plus a list and its label.
                If PresetNameL1Text(EPNum) = "" Then ERR2("Preset Name has no text", Preset1NameL1)
                ' The preset's creator value must be 3; any other value gives a message naming the
                ' creator text recorded in the preset and this form's Title.
                If LoadCreatedONVal(EPNum) <> 3 Then ERR2("This Preset is designed to run on the " + LoadCreatedONText(EPNum) + ", not the " + Title, CreatedONList)

                ' DischargeVal and Cycles feed several cross-checks below, so one bad combination
                ' can raise more than one error.
                Dim DischargeVal As Single = LoadDischargeModeVal(EPNum)
                Dim Cycles As Single = LoadCyclesVal(EPNum)
                ' VB's And does not short-circuit, so both Load calls run even when the first test
                ' already fails; the same holds for every And and Or condition in this method.
                If LoadTrickleOnlyVal(EPNum) <> 0 And Cycles <> 0 Then ERR("should be set to none", CyclesList, CyclesLabel)
                ' Worked case: DischargeMode 0, Cycles 2 and StoreRenrafenDsch 1 trip this line
                ' and both lines below, three errors for one preset.
                If DischargeVal = 0 And Cycles <> 0 Then ERR("should be set to none", CyclesList, CyclesLabel)
                ' StoreVal is reused later for the frequency setting, so past that point it no
                ' longer holds the storage-discharge value.
                Dim StoreVal As Single = LoadStoreRenrafenDschVal(EPNum)
                If DischargeVal = 0 And StoreVal <> 0 Then ERR("should be set to no", StoreRenrafenDschList, StoreRenrafenDschLabel)
                ' Storage discharge and cycling exclude each other even when discharging is
                ' enabled.
                If StoreVal <> 0 And Cycles <> 0 Then ERR("should be set to none", CyclesList, CyclesLabel)

                ' Menus 2 and 5 are required only when OEMPassword is empty; menus 7 and 8 are
                ' required whether or not a password is set.
                If OEMPassword = "" And Not ScreensHaveMenu(EPNum, 2) Then ERR2("Screen   CHARGING  0S   is requried to be visible in the list", Screen3HideList)
                If OEMPassword = "" And Not ScreensHaveMenu(EPNum, 5) Then ERR2("Screen CHEM  CHEM  CHEM is requried to be visible in the list", Screen3HideList)
                If Not ScreensHaveMenu(EPNum, 7) Then ERR2("Screen CHEM----NAME---- is requried to be visible in the list", Screen3HideList)
                If Not ScreensHaveMenu(EPNum, 8) Then ERR2("Screen Elapsed 00:00:00 is requried to be visible in the list", Screen3HideList)

                ' ScreenMenuTwice and BadScreen further down are called for every non-empty
                ' preset, whatever its chemistry.
                ScreenMenuTwice(EPNum)

                ' Val is a scratch Single reused through the rest of the loop; each block reloads
                ' it, so a test only reads the value assigned just above it.
                Dim Val As Single = LoadChargeAmpsVal(EPNum)
                ' ChargeAmps is compared against 40010, while MaxAmps and DischargeAmps are
                ' compared against 40.01 for the same 40A message. The fields are on different
                ' scales, so keep each limit on its own field's scale when changing it.
                If Val > 40010 Then ERR("should be <= 40A", ChargeAmpsList, ChargeAmpsLabel)
                ' A value of exactly 40 passes and anything above 40.001 is flagged.
                If LoadMaxAutoAmpsVal(EPNum) > 40.001 Then ERR("should be <= 40A", MaxAutoAmpsList, MaxAutoAmpsLabel)
                Val = LoadMaxAmpsVal(EPNum)
                If Val > 40.01 Then ERR("should be <= 40A", MaxAmpsList, MaxAmpsLabel)
                ' Val holds MaxAmps from here through the frequency rules below; a MaxAmps under 1
                ' also needs Inc5mA set to 1.
                If Val < 1 And LoadInc5mAVal(EPNum) <> 1 Then ERR("should be set to yes", Inc5mAList, Inc5mALabel)

                ' From here StoreVal holds the frequency index; the messages tie 0 to 125 kHz, 1
                ' to 62.5 kHz and 2 to 31.25 kHz.
                StoreVal = LoadFrequencyVal(EPNum)
                ' Worked MaxAmps bands: 25 allows index 0 or 1; 15 lies between 10 and 20 and has
                ' no frequency rule; 5 requires 1; 2 requires 2. The three bands do not overlap,
                ' so at most one of these lines fires.
                If Val > 20 And (StoreVal <> 0 And StoreVal <> 1) Then ERR("should be set to 125 Khz or 62.5 Khz, because Max Current is > 20Amps", FrequencyList, FrequencyLabel)
                If Val <= 10 And Val > 3 And StoreVal <> 1 Then ERR("should be set to 62.5 Khz, because Max Current is between 3 and 10Amps", FrequencyList, FrequencyLabel)
                If Val <= 3 And StoreVal <> 2 Then ERR("should be set to 31.25 Khz, because Max Current is < 3 Amps", FrequencyList, FrequencyLabel)

                ' The limits for these milliamp settings sit just above 500, so exactly 500
                ' passes.
                If LoadSafetyRenrafenAmpsVal(EPNum) > 500.1 Then ERR("should be <= 500mA", SafetyRenrafenAmpsList, SafetyRenrafenAmpsLabel)

                ' Enforced only when OEMPassword is empty; with a password any value passes.
                If OEMPassword = "" And LoadLowVoltTimeVal(EPNum) > 1 Then ERR("should be <= 3 minutes", LowVoltTimeList, LowVoltTimeLabel)

                If LoadLowVoltRestoreAVal(EPNum) > 500.1 Then ERR("should be <= 500mA", LowVoltRestoreAList, LowVoltRestoreALabel)

                ' Val switches to DischargeAmps, which must lie between 0.01 and 40.01, so a zero
                ' discharge current is flagged here for every chemistry.
                Val = LoadDischargeAmpsVal(EPNum)
                If Val < 0.01F Then ERR("should be >= 10mA", DischargeAmpsList, DischargeAmpsLabel)
                If Val > 40.01 Then ERR("should be <= 40A", DischargeAmpsList, DischargeAmpsLabel)

                BadScreen(EPNum)

                ' *****************************************************************
                'Choose the FALLBACK VOLTAGE carfully, so it is not near the 0%. In this way you will only need one preset for the battery.

                Val = LoadFallbackVoltsVal(EPNum)

                ' Chemistry 7 gets a narrower fallback window, 3 to 15, than every other
                ' chemistry, 5 to 25, even though the Select below groups 7 with 6.
                If LoadChemistryVal(EPNum) = 7 Then
                    If Val > 15 Then ERR("NiMH should be <= 15mV", FallbackVoltsList, FallbackVoltsLabel)
                    If Val < 3 Then ERR("NiMH should be >= 3mV", FallbackVoltsList, FallbackVoltsLabel)
                Else
                    ' Both bounds apply to the same value, so 30 raises only the upper-bound error
                    ' and 2 only the lower-bound one.
                    If Val > 25 Then ERR("should be <= 25mV", FallbackVoltsList, FallbackVoltsLabel)
                    If Val < 5 Then ERR("should be >= 5mV", FallbackVoltsList, FallbackVoltsLabel)
                End If

                'THIS SELECT STATEMENT MUST DEFAULT TO FALSE for ALL KNOWN Chemistries!!!
                Dim SelectVal As Single
                ' SelectVal and LithiumVal are scratch values whose meaning changes from branch to
                ' branch and within a branch (cell limit, charge voltage, detect voltage, balance
                ' mode); each test reads whatever was last assigned above it.
                Dim LithiumVal As Single
                ' Cases are tested top to bottom and only the first true one runs, so chemistries
                ' 3, 9 and 14 must stay above the two cases that test RequireNodes alone. Any
                ' chemistry not named in a case lands in the node case when RequireNodes is 1, the
                ' unbalanced case when it is 0, and Unknown otherwise.
                Select Case True
                    ' Chemistry 11 pins the cell settings: both unbalanced limits at 1, cells 0,
                    ' start packs 1 and restore 0, with power mode 2.
                    Case LoadChemistryVal(EPNum) = 11
                        If LoadUnbalCellLimitVal(EPNum) <> 1 Then ERR("should be set to 1", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LoadUnbalAutoCellLimitVal(EPNum) <> 1 Then ERR("should be set to 1", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)
                        If LoadCellsVal(EPNum) <> 0 Then ERR("should be set to zero", CellsList, CellsLabel)
                        If LoadStartPacksVal(EPNum) <> 1 Then ERR("should be set to None", StartPacksList, StartPacksLabel)
                        If LoadLowVoltRestoreVal(EPNum) <> 0 Then ERR("should be set to zero", LowVoltRestoreList, LowVoltRestoreLabel)

                        If LoadPowerModeVal(EPNum) <> 2 Then ERR("should be Constant Current for NiCd/NiMH", PowerModeList, PowerModeLabel)

                    ' Chemistries 6 and 7 share this branch; its messages name NiCd/NiMH, and it
                    ' requires power mode 2 like chemistry 11.
                    Case LoadChemistryVal(EPNum) = 6 _
                         Or LoadChemistryVal(EPNum) = 7

                        'No Screen or Site changes allowed
                        If LoadPowerModeVal(EPNum) <> 2 Then ERR("should be Constant Current for NiCd/NiMH", PowerModeList, PowerModeLabel)

                        ' Cell overvoltage must lie between 1.2 and 1.9; a value outside either
                        ' bound gives the same message.
                        Val = LoadCellOverVoltageVal(EPNum)
                        If Val < 1.2 Or Val > 1.9 Then ERR("should be between 1.2V and 1.9V", CellOverVoltageList, CellOverVoltageLabel)

                        Val = LoadVerifyCellsMinutesVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1 minute", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        If Val > 15 Then ERR("should be <= 15 minutes", VerifyCellsMinutesList, VerifyCellsMinutesLabel)

                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1 minute", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 7 Then ERR("should be <= 7 min", PeakDetSkipMinList, PeakDetSkipMinLabel)

                        ' Stop-on-cells-change, nodes and fuel must all be off for this group, and
                        ' trickle current is capped at 500.
                        If LoadStopCellsChangeVal(EPNum) <> 0 Then ERR("needs to be set to no", StopCellsChangeList, StopCellsChangeLabel)
                        If LoadTrickleCurrentVal(EPNum) > 500 Then ERR("should be <= 500mA", TrickleCurrentList, TrickleCurrentLabel)
                        If LoadRequireNodesVal(EPNum) <> 0 Then ERR("should be set to no", RequireNodesList, RequireNodesLabel)
                        ' Screen slot 0 is what the messages call screen 1; here it must hold menu
                        ' 5.
                        If LoadScreenVal(EPNum, 0) <> 5 Then ERR2("NiCd/NiMH must show the CHEM  CHEM  CHEM in screen 1", Screen0HideList)

                        If LoadStartPacksVal(EPNum) <> 1 Then ERR("should be set to None", StartPacksList, StartPacksLabel)
                        'Hide Energy, make sure it is so it won't be shown to the user because of an accidential upload from the Software
                        ScreenRemove(EPNum, 12)
                        ' These ScreenRemove calls run on every pass through this branch, whether
                        ' or not an error was found, and raise no message of their own.
                        ScreenRemove(EPNum, 10)

                        ' A fuel setting of 1 is refused here; this group does not call
                        ' CheckFuelErrors.
                        If LoadUseFuelVal(EPNum) = 1 Then ERR("should be set to No", UseFuelList, UseFuelLabel)

                        Val = LoadCellsVal(EPNum)
                        If Val > 21 Then ERR("should be <= 21", CellsList, CellsLabel)
                        SelectVal = LoadUnbalCellLimitVal(EPNum)
                        LithiumVal = LoadUnbalAutoCellLimitVal(EPNum)
                        ' Worked case: Cells 10, UnbalCellLimit 8 and UnbalAutoCellLimit 9 raise
                        ' the Cells-over-limit error, the Cells-over-auto-limit error, and the
                        ' auto-over-limit error two lines down.
                        If Val > SelectVal Then ERR("should be <= than Unbal Cell Limit", CellsList, CellsLabel)
                        If Val > LithiumVal Then ERR("should be <= than Unbal Auto Cell Limit", CellsList, CellsLabel)

                        ' Both unbalanced limits are capped at 21, and the auto limit may not
                        ' exceed the plain one.
                        If SelectVal > 21 Then ERR("should be <= 21", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LithiumVal > 21 Then ERR("should be <= 21", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)
                        If LithiumVal > SelectVal Then ERR("should be <= Unbal Cell Limit", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        If LoadMaxAutoRenrafenRateVal(EPNum) <> 0 Then ERR("should be set to none", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        ' A non-zero auto charge rate is reported on the ChargeAmps controls, not
                        ' on a separate auto-rate control.
                        If LoadAutoRenrafenRateVal(EPNum) <> 0 Then ERR("should be set to a manual amps setting", ChargeAmpsList, ChargeAmpsLabel)

                        ' Charge volts must be exactly zero for this group, while discharge volts
                        ' must lie in 0.5 to 1.2.
                        If LoadChargeVoltsVal(EPNum) <> 0 Then ERR("should be set to zero", ChargeVoltsList, ChargeVoltsLabel)
                        Val = LoadDischargeVoltsVal(EPNum)
                        If Val < 0.5 Then ERR("should be >= 0.5V", DischargeVoltsList, DischargeVoltsLabel)
                        ' The 0.001 slack matters because Val is a Single: a stored 1.2 widens to
                        ' about 1.2000000477, which is above the Double literal 1.2, so without it
                        ' an exact 1.2 would be flagged.
                        If Val > 1.2 + 0.001 Then ERR("should be <= 1.2V", DischargeVoltsList, DischargeVoltsLabel)


                        If LoadLowVoltRestoreVal(EPNum) <> 0 Then ERR("should be set to zero", LowVoltRestoreList, LowVoltRestoreLabel)
                        ' A zero trickle timeout is an error here; only this group and chemistry 8
                        ' check it.
                        If LoadTrickleTimeoutVal(EPNum) = 0 Then ERR("should not be zero", TrickleTimeoutList, TrickleTimeoutLabel)
                        Val = LoadCellDetectMaxVVal(EPNum)
                        If Val < 1.2 Then ERR("should be >= 1.2V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 1.9 + 0.001 Then ERR("should be <= 1.9V", CellDetectMaxVList, CellDetectMaxVLabel)
                        ' SelectVal now holds the minimum detect voltage, so the max-above-min
                        ' test compares the two detect limits; equal values such as 1.5 and 1.5
                        ' fail.
                        SelectVal = LoadCellDetectMinVVal(EPNum)
                        If SelectVal < 0.5 Then ERR("should be >= 0.5V", CellDetectMinVList, CellDetectMinVLabel)
                        If Val <= SelectVal Then ERR("should be > Min Cell Detect V", CellDetectMaxVList, CellDetectMaxVLabel)


                        If LoadStoreRenrafenDschVal(EPNum) = 1 Then ERR("should be set to no", StoreRenrafenDschList, StoreRenrafenDschLabel)
                        If LoadSafetyRenrafenMaxVal(EPNum) <> 0 Then ERR("should be set to none", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)
                        ' Termination mode must be exactly 2 in this group, whereas the later
                        ' charging branches accept 1, 3 or 4.
                        If LoadTermModeVal(EPNum) <> 2 Then ERR("should be set to Voltage Fallback", TermModeList, TermModeLabel)
                        If LoadRenrafenTimeOutVal(EPNum) > 12 Then ERR("should be <= 12 hours", RenrafenTimeOutList, RenrafenTimeOutLabel)
                        ' Error-amps change must be 1 only when more than one unbalanced cell is
                        ' allowed; with a limit of 1 any value passes.
                        If LoadErrorAmpsChangeVal(EPNum) <> 1 And LoadUnbalCellLimitVal(EPNum) > 1 Then ERR("should be set to Yes", ErrorAmpsChangeList, ErrorAmpsChangeLabel)
                        Val = LoadAutoDetectMaxVVal(EPNum)
                        If Val < 1.2 Then ERR("should be >= 1.2V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If Val > 1.7 + 0.001 Then ERR("should be <= 1.7V", AutoDetectMaxVList, AutoDetectMaxVLabel)

                    ' Chemistry 8 requires power mode 1, and its messages name Lead Acid.
                    Case LoadChemistryVal(EPNum) = 8
                        'No Screen or Site changes allowed
                        If Not ScreensHaveMenu(EPNum, 6) Then ERR2("Screen Cell Count= 00S  is requried to be visible in the list", Screen0HideList)
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for Lead Acid", PowerModeList, PowerModeLabel)
                        Val = LoadCellOverVoltageVal(EPNum)
                        ' The 0.9999 lower bound leaves a little slack below the 1V stated in the
                        ' message.
                        If Val < 0.9999 Or Val > 2.8 Then ERR("should be between 1V and 2.8V", CellOverVoltageList, CellOverVoltageLabel)

                        Val = LoadVerifyCellsMinutesVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1 minute", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        If Val > 15 Then ERR("should be <= 15 minutes", VerifyCellsMinutesList, VerifyCellsMinutesLabel)

                        If LoadTrickleCurrentVal(EPNum) > 3000 Then ERR("should be <= than 3000mA", TrickleCurrentList, TrickleCurrentLabel)
                        Val = LoadTrickleTimeoutVal(EPNum)
                        If Val = 0 Then ERR("should not be zero", TrickleTimeoutList, TrickleTimeoutLabel)
                        ' The timeout is compared in minutes: 72 * 60 = 4320, the three days in
                        ' the message.
                        If Val > 72 * 60 Then ERR("should be <= 3 days", TrickleTimeoutList, TrickleTimeoutLabel)
                        If LoadRequireNodesVal(EPNum) <> 0 Then ERR("should be set to no", RequireNodesList, RequireNodesLabel)
                        If LoadScreenVal(EPNum, 0) <> 5 Then ERR2("Lead Acid must show the CHEM  CHEM  CHEM in screen 1", Screen0HideList)
                        ScreenRemove(EPNum, 12)

                        ' CheckFuelErrors is called from this branch and from every later branch
                        ' except chemistry 10 and the Unknown case, so fuel rules are shared
                        ' rather than repeated per chemistry.
                        CheckFuelErrors(EPNum)
                        If LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)

                        Val = LoadCellsVal(EPNum)
                        If Val > 12 Then ERR("should be <= 12", CellsList, CellsLabel)

                        SelectVal = LoadUnbalCellLimitVal(EPNum)
                        LithiumVal = LoadUnbalAutoCellLimitVal(EPNum)
                        If SelectVal > 12 Then ERR("should be <= 12", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LithiumVal > 6 Then ERR("should be <= 6", CellsList, CellsLabel)

                        If Val > SelectVal Then ERR("should be <= than Unbal Cell Limit", CellsList, CellsLabel)
                        If LithiumVal > SelectVal Then ERR("should be <= Unbal Cell Limit", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 1 Then ERR("should be <= 1C", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        ' The auto charge rate is checked against Val, the maximum auto rate just
                        ' loaded; a maximum of 0.5 with an auto rate of 0.8 is flagged.
                        If LoadAutoRenrafenRateVal(EPNum) > Val Then ERR("should be set <= the Max Auto Charge Rate", ChargeAmpsList, ChargeAmpsLabel)

                        Val = LoadDischargeVoltsVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1V", DischargeVoltsList, DischargeVoltsLabel) 'Plan on staying well above this
                        If Val > 2 + 0.001 Then ERR("should be <= 2V", DischargeVoltsList, DischargeVoltsLabel)


                        If LoadLowVoltRestoreVal(EPNum) <> 0 Then ERR("should be set to zero", LowVoltRestoreList, LowVoltRestoreLabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        ' SelectVal holds the charge voltage here, which must lie in 2 to 2.75.
                        SelectVal = LoadChargeVoltsVal(EPNum)
                        If SelectVal < 2 Then ERR("should be >= 2V", ChargeVoltsList, ChargeVoltsLabel)
                        If SelectVal > 2.75 + 0.0001 Then ERR("should be <= 2.75V", ChargeVoltsList, ChargeVoltsLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)

                        If Val < 2 Then ERR("should be >= 2V", CellDetectMaxVList, CellDetectMaxVLabel)
                        SelectVal = LoadCellDetectMinVVal(EPNum)
                        If SelectVal < 1.5 Then ERR("should be >= 1.5V", CellDetectMinVList, CellDetectMinVLabel)
                        If Val <= SelectVal Then ERR("should be > Min Cell Detect V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 3 + 0.001 Then ERR("should be <= 3V", CellDetectMaxVList, CellDetectMaxVLabel)
                        ' The detect maximum must clear the charge voltage by 50 mV; with charge
                        ' volts 2.4 it needs at least 2.45, and the message prints that threshold
                        ' through Format as "2.450V".
                        If Val < LoadChargeVoltsVal(EPNum) + 0.05 Then ERR("should be >= CHARGE VOLTS + 50mV (" + Format((LoadChargeVoltsVal(EPNum) + 0.05), "0.000") + "V)", CellDetectMaxVList, CellDetectMaxVLabel)

                        If LoadStoreRenrafenDschVal(EPNum) = 1 Then ERR("should be set to no", StoreRenrafenDschList, StoreRenrafenDschLabel)
                        If LoadSafetyRenrafenMaxVal(EPNum) <> 0 Then ERR("should be set to none", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)

                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)

                        Val = LoadTermModeVal(EPNum)
                        ' Because the three tests are joined with And, only modes 1, 3 and 4 pass;
                        ' any other value, including 0 and 2, fails.
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)
                        ' Charge timeout is capped at 24 hours, and require-charge-volts and
                        ' error-amps change must both be off.
                        If LoadRenrafenTimeOutVal(EPNum) > 24 Then ERR("should be <= 24 hours", RenrafenTimeOutList, RenrafenTimeOutLabel)
                        If LoadRequireRenrafenVoltsVal(EPNum) <> 0 Then ERR("should be set to no", RequireRenrafenVoltsList, RequireRenrafenVoltsLabel)

                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)
                        Val = LoadAutoDetectMaxVVal(EPNum)
                        If Val < 2 Then ERR("should be >= 2V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If Val > 2.5 Then ERR("should be <= 2.5V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                    ' Chemistry 12 requires power mode 1; its messages name NiZn.
                    Case LoadChemistryVal(EPNum) = 12
                        'No Screen or Site changes allowed
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for NiZn", PowerModeList, PowerModeLabel)
                        Val = LoadCellOverVoltageVal(EPNum)
                        If Val < 0.9999 Or Val > 2.1 Then ERR("should be between 1V and 2.1V", CellOverVoltageList, CellOverVoltageLabel)

                        Val = LoadVerifyCellsMinutesVal(EPNum)
                        ' With RequireNodes 0, the preset needs a 1 to 15 minute verify time,
                        ' stop-on-change set to 1, menu 6 visible and held in slot 1, and screen
                        ' 12 removed. Otherwise the verify time must be 0, and stop-on-change and
                        ' zero charge must be off.
                        If LoadRequireNodesVal(EPNum) = 0 Then
                            If Val < 1 Then ERR("should be >= 1 minute", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                            If Val > 15 Then ERR("should be <= 15 minutes", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                            If LoadStopCellsChangeVal(EPNum) <> 1 Then ERR("needs to be set to yes", StopCellsChangeList, StopCellsChangeLabel)
                            If Not ScreensHaveMenu(EPNum, 6) Then ERR2("Screen Cell Count= 00S  is requried to be visible in the list", Screen0HideList)
                            If LoadScreenVal(EPNum, 1) <> 6 Then ERR2("UnBalanced Lithium must show the Cell Count= 00S  in screen 2", Screen1HideList)
                            ScreenRemove(EPNum, 12)

                        Else
                            If Val <> 0 Then ERR("should be set to none", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                            If LoadStopCellsChangeVal(EPNum) <> 0 Then ERR("needs to be set to no", StopCellsChangeList, StopCellsChangeLabel)
                            If LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)
                        End If

                        If LoadCVTimeoutMinVal(EPNum) < 15 Then ERR("should be set >= 15 Min", CVTimeoutList, CVTimeoutLabel)

                        ' Trickle current must be zero, and CV timeout at least 15 minutes,
                        ' whatever RequireNodes is.
                        If LoadTrickleCurrentVal(EPNum) <> 0 Then ERR("should be set to zero", TrickleCurrentList, TrickleCurrentLabel)

                        If LoadScreenVal(EPNum, 0) <> 5 Then ERR2("Unbalanced Lithium must show the CHEM  CHEM  CHEM in screen 1", Screen0HideList)
                        ' The error fires only when neither menu 9 nor menu 3 is present; either
                        ' one alone is enough.
                        If Not ScreensHaveMenu(EPNum, 9) And Not ScreensHaveMenu(EPNum, 3) Then ERR2("Screen 00S Pack=00.000V or CHEM +0.00A 0000 is requried to be visible in the list", Screen0HideList)

                        CheckFuelErrors(EPNum)
                        Val = LoadCellsVal(EPNum)
                        SelectVal = LoadUnbalCellLimitVal(EPNum)
                        LithiumVal = LoadUnbalAutoCellLimitVal(EPNum)

                        If SelectVal > 8 Then ERR("should be <= 8", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LithiumVal > 4 Then ERR("should be <= 4", CellsList, CellsLabel)

                        If Val > SelectVal Then ERR("should be <= Unbal Cell Limit", CellsList, CellsLabel)
                        If LithiumVal > SelectVal Then ERR("should be <= Unbal Cell Limit", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        ' Both auto-rate settings must be zero here, so no auto charging is
                        ' allowed for this chemistry.
                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 0 Then ERR("should be set to none", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        If LoadAutoRenrafenRateVal(EPNum) > 0 Then ERR("should be set to none", ChargeAmpsList, ChargeAmpsLabel)

                        SelectVal = LoadChargeVoltsVal(EPNum)
                        If SelectVal < 0.5 Then ERR("should be >= 0.5V", ChargeVoltsList, ChargeVoltsLabel)
                        ' Charge voltage must lie in 0.5 to 2, and the detect checks below are
                        ' measured against it.
                        If SelectVal > 2 Then ERR("should be <= 2V", ChargeVoltsList, ChargeVoltsLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)
                        If Val < 1.6 Then ERR("should be >= 1.6V", CellDetectMaxVList, CellDetectMaxVLabel)
                        ' SelectVal is still the charge voltage, so the detect maximum must exceed
                        ' it and, two lines down, exceed it by 50 mV; charge volts 1.9 needs a
                        ' detect maximum of at least 1.95.
                        If SelectVal >= Val Then ERR("should be > the charge voltage", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 2 + 0.001 Then ERR("should be <= 2V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val < SelectVal + 0.05 Then ERR("should be >= CHARGE VOLTS + 50mV (" + Format((SelectVal + 0.05), "0.000") + "V)", CellDetectMaxVList, CellDetectMaxVLabel)
                        ' SelectVal switches to the detect minimum here, so later tests in this
                        ' branch can no longer read it as the charge voltage.
                        SelectVal = LoadCellDetectMinVVal(EPNum)
                        If SelectVal < 1.2 Then ERR("should be >= 1.2V", CellDetectMinVList, CellDetectMinVLabel)
                        If Val <= SelectVal Then ERR("should be > Min Cell Detect V", CellDetectMaxVList, CellDetectMaxVLabel)

                        Val = LoadDischargeVoltsVal(EPNum)
                        If Val < 0.5 Then ERR("should be >= 0.5V", DischargeVoltsList, DischargeVoltsLabel)
                        If Val > 1.7 + 0.001 Then ERR("should be <= 1.7V", DischargeVoltsList, DischargeVoltsLabel)


                        ' Only an upper bound applies to the restore voltage here, while the
                        ' restore current must be non-zero.
                        Val = LoadLowVoltRestoreVal(EPNum)
                        If Val > 1.6 + 0.001 Then ERR("should be <= 1.6V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If LoadLowVoltRestoreAVal(EPNum) = 0 Then ERR("should not be zero", LowVoltRestoreAList, LowVoltRestoreALabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)

                        Val = LoadTermModeVal(EPNum)
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)

                        If LoadRenrafenTimeOutVal(EPNum) > 4 Then ERR("should be <= 4 hours", RenrafenTimeOutList, RenrafenTimeOutLabel)
                        If LoadRequireRenrafenVoltsVal(EPNum) <> 0 Then ERR("should be set to no", RequireRenrafenVoltsList, RequireRenrafenVoltsLabel)

                        ' A CV termination value of 0 is refused; the message calls that setting
                        ' 1/20C.
                        If LoadCVTerminationVal(EPNum) = 0 Then ERR("should not be set at 1/20C", CVTerminationList, CVTerminationLabel)

                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)

                        Val = LoadAutoDetectMaxVVal(EPNum)
                        If Val < 1.6 Then ERR("should be >= 1.6V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If Val > 2 Then ERR("should be <= 2V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If LoadChargeVoltsVal(EPNum) >= Val Then ERR("should be > the charge voltage", AutoDetectMaxVList, AutoDetectMaxVLabel) 'If going to Absorb, needs to be greater the charging voltage
                    ' Chemistry 10 requires power mode 0, pins charge and trickle current to
                    ' exactly 10 and safety amps to 0, and turns cycles, storage discharge, charge
                    ' volts and fuel off.
                    Case LoadChemistryVal(EPNum) = 10
                        'No Screen or Site changes allowed
                        If LoadPowerModeVal(EPNum) <> 0 Then ERR("should be set to OFF (No Charging)", PowerModeList, PowerModeLabel)
                        If LoadCyclesVal(EPNum) <> 0 Then ERR("should be set to none", CyclesList, CyclesLabel)
                        If LoadStoreRenrafenDschVal(EPNum) <> 0 Then ERR("should be set to no", StoreRenrafenDschList, StoreRenrafenDschLabel)

                        ' These exact-equality tests mean any other value, even a smaller one, is
                        ' an error.
                        If LoadTrickleCurrentVal(EPNum) <> 10 Then ERR("should be set to 10mA", TrickleCurrentList, TrickleCurrentLabel)
                        If LoadAutoRenrafenRateVal(EPNum) <> 0 Then ERR("should be set to manual charge", ChargeAmpsList, ChargeAmpsLabel)
                        If LoadChargeAmpsVal(EPNum) <> 10 Then ERR("should be set to 10mA", ChargeAmpsList, ChargeAmpsLabel)
                        If LoadSafetyRenrafenAmpsVal(EPNum) <> 0 Then ERR("should be set to 0mA", SafetyRenrafenAmpsList, SafetyRenrafenAmpsLabel)

                        If LoadChargeVoltsVal(EPNum) <> 0 Then ERR("should be set to zero", ChargeVoltsList, ChargeVoltsLabel)
                        If LoadUseFuelVal(EPNum) = 1 Then ERR("should be set to No", UseFuelList, UseFuelLabel)

                        ScreenRemove(EPNum, 10) 'Energy
                        ScreenRemove(EPNum, 13) 'Intergrated Volts

                        ' Screen 12 is removed only when RequireNodes is 0; with nodes it is left
                        ' in place.
                        If LoadRequireNodesVal(EPNum) = 0 Then ScreenRemove(EPNum, 12) 'Fuel


                    ' The parentheses matter: And binds tighter than Or in VB, so without them
                    ' chemistry 3 would match whatever its RequireNodes value.
                    Case (LoadChemistryVal(EPNum) = 3 Or LoadChemistryVal(EPNum) = 9) And LoadRequireNodesVal(EPNum) = 0 'LiFePo4 Non-Nodes
                        If Not ScreensHaveMenu(EPNum, 6) Then ERR2("Screen Cell Count= 00S  is requried to be visible in the list", Screen0HideList)
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for Lithium", PowerModeList, PowerModeLabel)
                        Val = LoadCellOverVoltageVal(EPNum)
                        If Val < 3 Or Val > 4.250 + 0.0001 Then ERR("should be between 3V and 4.25V", CellOverVoltageList, CellOverVoltageLabel)

                        Val = LoadVerifyCellsMinutesVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1 minute", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        If Val > 5 Then ERR("should be <= 5 minutes", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        '1.00 is the step size or the Menu (0.016), so that this number will always show in the menu at a min.
                        If OEMPassword = "" And LoadLowVoltTimeVal(EPNum) = 0 Then ERR("Flag a Bad Pack is only for OEM usage", LowVoltTimeList, LowVoltTimeLabel) 'Only the OEM is allowed to change away from the 0
                        ' Without nodes, stop-on-cells-change must be 1; the node branch below
                        ' requires 0.
                        If LoadStopCellsChangeVal(EPNum) <> 1 Then ERR("needs to be set to yes", StopCellsChangeList, StopCellsChangeLabel)
                        If LoadTrickleCurrentVal(EPNum) <> 0 Then ERR("should be set to zero", TrickleCurrentList, TrickleCurrentLabel)
                        If LoadScreenVal(EPNum, 0) <> 5 Then ERR2("Unbalanced Lithium must show the CHEM  CHEM  CHEM in screen 1", Screen0HideList)
                        If LoadScreenVal(EPNum, 1) <> 6 Then ERR2("UnBalanced Lithium must show the Cell Count= 00S  in screen 2", Screen1HideList)
                        If Not ScreensHaveMenu(EPNum, 9) And Not ScreensHaveMenu(EPNum, 3) Then ERR2("Screen 00S Pack=00.000V or CHEM +0.00A 0000 is requried to be visible in the list", Screen0HideList)
                        ScreenRemove(EPNum, 12) 'Fuel

                        CheckFuelErrors(EPNum)
                        If LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)

                        Val = LoadCellsVal(EPNum)
                        SelectVal = LoadUnbalCellLimitVal(EPNum)
                        LithiumVal = LoadUnbalAutoCellLimitVal(EPNum)

                        ' SelectVal holds the unbalanced cell limit, capped at 10, and Cells must
                        ' not exceed it.
                        If SelectVal > 10 Then ERR("should be <= 10", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LithiumVal > 5 Then ERR("should be <= 5", CellsList, CellsLabel)

                        If Val > SelectVal Then ERR("should be <= than Unbal Cell Limit", CellsList, CellsLabel)
                        If LithiumVal > SelectVal Then ERR("should be <= Unbal Cell Limit", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 3 Then ERR("should be <= 3C", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        ' A maximum auto rate of 2 with an auto rate of 2.5 is flagged; a maximum
                        ' of 3 with an auto rate of 3 passes.
                        If LoadAutoRenrafenRateVal(EPNum) > Val Then ERR("should be set <= the Max Auto Charge Rate", ChargeAmpsList, ChargeAmpsLabel)


                        SelectVal = LoadChargeVoltsVal(EPNum)
                        ' The charge voltage window here is 3 to 4, and the detect limits below
                        ' are measured against it.
                        If SelectVal < 3 Then ERR("should be >= 3V", ChargeVoltsList, ChargeVoltsLabel)
                        If SelectVal > 4 + 0.001 Then ERR("should be <= 4V", ChargeVoltsList, ChargeVoltsLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)
                        If Val < 3.6 Then ERR("should be >= 3.6V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If SelectVal >= Val Then ERR("should be > the charge voltage", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 5 + 0.001 Then ERR("should be <= 5V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val < SelectVal + 0.05 Then ERR("should be >= CHARGE VOLTS + 50mV (" + Format((SelectVal + 0.05), "0.000") + "V)", CellDetectMaxVList, CellDetectMaxVLabel)
                        SelectVal = LoadCellDetectMinVVal(EPNum)
                        ' SelectVal switches to the detect minimum, at least 2.7, which must stay
                        ' below the detect maximum.
                        If SelectVal < 2.7 Then ERR("should be >= 2.7V", CellDetectMinVList, CellDetectMinVLabel)
                        If Val <= SelectVal Then ERR("should be > Min Cell Detect V", CellDetectMaxVList, CellDetectMaxVLabel)

                        Val = LoadDischargeVoltsVal(EPNum)
                        If Val < 2 Then ERR("should be >= 2V", DischargeVoltsList, DischargeVoltsLabel)
                        If Val > 3.6 + 0.001 Then ERR("should be <= 3.6V", DischargeVoltsList, DischargeVoltsLabel)

                        ' Low-volt restore must lie in 2 to 3.3, with a non-zero restore current.
                        Val = LoadLowVoltRestoreVal(EPNum)
                        If Val < 2 Then ERR("should be >= 2V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If Val > 3.3 + 0.001 Then ERR("should be <= 3.3V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If LoadLowVoltRestoreAVal(EPNum) = 0 Then ERR("should not be zero", LowVoltRestoreAList, LowVoltRestoreALabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)


                        Val = LoadTermModeVal(EPNum)
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)

                        ' Only chemistry 9 with MaxAmps exactly 40 gets the relaxed timeouts, up
                        ' to 480 minutes CV and 8 hours charge; every other preset here needs a CV
                        ' timeout of exactly 15 and a charge timeout of at most 4.
                        If LoadMaxAmpsVal(EPNum) = 40 And LoadChemistryVal(EPNum) = 9 Then
                            If LoadCVTimeoutMinVal(EPNum) > 8 * 60 Then ERR("should be < 8 hours", CVTimeoutList, CVTimeoutLabel) 'LiTi
                            If LoadRenrafenTimeOutVal(EPNum) > 8 Then ERR("should be <= 8 hours", RenrafenTimeOutList, RenrafenTimeOutLabel) 'Litti
                        Else
                            If LoadCVTimeoutMinVal(EPNum) <> 15 Then ERR("should be set to 15 Min", CVTimeoutList, CVTimeoutLabel)
                            If LoadRenrafenTimeOutVal(EPNum) > 4 Then ERR("should be <= 4 hours", RenrafenTimeOutList, RenrafenTimeOutLabel) 'LiFePo4 & Others
                        End If

                        If LoadRequireRenrafenVoltsVal(EPNum) <> 0 Then ERR("should be set to no", RequireRenrafenVoltsList, RequireRenrafenVoltsLabel)

                        ' CV termination 0 and error-amps change 1 are both refused, as in the
                        ' other non-node lithium branches.
                        If LoadCVTerminationVal(EPNum) = 0 Then ERR("should not be set at 1/20C", CVTerminationList, CVTerminationLabel)
                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)

                        Val = LoadAutoDetectMaxVVal(EPNum)
                        If Val < 3.6 Then ERR("should be >= 3.6V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If Val > 4 Then ERR("should be <= 4V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If LoadChargeVoltsVal(EPNum) >= Val Then ERR("should be > the charge voltage", AutoDetectMaxVList, AutoDetectMaxVLabel)
                    ' Node-based chemistry 3 or 9: the verify time must be zero and stop-on-change
                    ' off, the reverse of the branch above.
                    Case (LoadChemistryVal(EPNum) = 3 Or LoadChemistryVal(EPNum) = 9) And LoadRequireNodesVal(EPNum) = 1 'LiFePo4 Nodes
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for Lithium", PowerModeList, PowerModeLabel)
                        Val = LoadCellOverVoltageVal(EPNum)
                        If Val < 3 Or Val > 4.35 Then ERR("should be between 3V and 4.35V", CellOverVoltageList, CellOverVoltageLabel)

                        If LoadVerifyCellsMinutesVal(EPNum) <> 0 Then ERR("should be set to none", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel) 'Lifepo4 can bounce when doing dv/dt
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)


                        '1.00 is the step size or the Menu (0.016), so that this number will always show in the menu at a min.
                        If OEMPassword = "" And LoadLowVoltTimeVal(EPNum) = 0 Then ERR("Flag a Bad Pack is only for OEM usage", LowVoltTimeList, LowVoltTimeLabel) 'Only the OEM is allowed to change away from the 0
                        ' This branch, like the other node branches, requires stop-on-change off,
                        ' whereas the non-node lithium branches require it on.
                        If LoadStopCellsChangeVal(EPNum) <> 0 Then ERR("needs to be set to no", StopCellsChangeList, StopCellsChangeLabel)
                        If LoadTrickleCurrentVal(EPNum) <> 0 Then ERR("should be set to zero", TrickleCurrentList, TrickleCurrentLabel)

                        If Not ScreensHaveMenu(EPNum, 9) And Not ScreensHaveMenu(EPNum, 3) Then ERR2("Screen 00S Pack=00.000V or CHEM +0.00A 0000 is requried to be visible in the list", Screen0HideList)

                        CheckFuelErrors(EPNum)
                        If LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)
                        ' Each field has its own cap: Cells up to 8, UnbalCellLimit up to 5,
                        ' UnbalAutoCellLimit up to 8, with no cross-check between them here.
                        If LoadCellsVal(EPNum) > 8 Then ERR("should be <= 8", CellsList, CellsLabel)
                        If LoadUnbalCellLimitVal(EPNum) > 5 Then ERR("should be <= 5", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LoadUnbalAutoCellLimitVal(EPNum) > 8 Then ERR("should be <= 8", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 5 Then ERR("should be <= 5C", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        If LoadAutoRenrafenRateVal(EPNum) > Val Then ERR("should be set <= the Max Auto Charge Rate", ChargeAmpsList, ChargeAmpsLabel)


                        SelectVal = LoadChargeVoltsVal(EPNum)
                        If SelectVal < 3 Then ERR("should be >= 3V", ChargeVoltsList, ChargeVoltsLabel)
                        If SelectVal > 4 + 0.001 Then ERR("should be <= 4V", ChargeVoltsList, ChargeVoltsLabel)

                        SelectVal = LoadDischargeVoltsVal(EPNum)
                        ' SelectVal is reused three times in a row, for charge, discharge and
                        ' restore voltage, each checked right after its own load.
                        If SelectVal < 2 Then ERR("should be >= 2V", DischargeVoltsList, DischargeVoltsLabel)
                        If SelectVal > 3.6 + 0.001 Then ERR("should be <= 3.6V", DischargeVoltsList, DischargeVoltsLabel)

                        SelectVal = LoadLowVoltRestoreVal(EPNum)
                        If SelectVal < 2.5 Then ERR("should be >= 2.5V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If SelectVal > 3.3 + 0.001 Then ERR("should be <= 3.3V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If LoadLowVoltRestoreAVal(EPNum) = 0 Then ERR("should not be zero", LowVoltRestoreAList, LowVoltRestoreALabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)
                        ' The detect maximum here has only fixed bounds, 4.3 to 5, with no
                        ' comparison to the charge voltage.
                        If Val < 4.3 Then ERR("should be >= 4.3V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 5 + 0.001 Then ERR("should be <= 5V", CellDetectMaxVList, CellDetectMaxVLabel)

                        ' LithiumVal now holds the balance mode, read by the safety-max test and
                        ' the first-three-choices test below.
                        LithiumVal = LoadBalanceModeVal(EPNum)

                        Val = LoadSafetyRenrafenMaxVal(EPNum)
                        ' A safety max under 3 is flagged only when the balance mode is above 0,
                        ' so mode 0 with a safety max of 0 passes; above 3.9 is flagged in every
                        ' mode.
                        If Val < 3 And LithiumVal > 0 Then ERR("should be greater than 3 volts", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)
                        If Val > 3.9 + 0.001 Then ERR("should be less than 3.9 volts", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)

                        SelectVal = LoadSafetyRenrafenDiffVal(EPNum)
                        If SelectVal < 250 Then ERR("should be >= 250mV", SafetyRenrafenDiffList, SafetyRenrafenDiffLabel)
                        ' The upper bound comes from the SafetyRenrafenDiffMax field, while the
                        ' message states 350mV, so changing the field does not change the text.
                        If SelectVal > SafetyRenrafenDiffMax Then ERR("should be <= 350mV", SafetyRenrafenDiffList, SafetyRenrafenDiffLabel)


                        ' Balance modes 0, 1 and 2 pass; any higher value fails.
                        If LithiumVal > 2 Then ERR("should be the one of the first 3 choices", BalanceModeList, BalanceModeLabel)


                        Val = LoadBalanceStartVoltsVal(EPNum)
                        If Val < 3 Then ERR("should be >= 3 volts", BalanceStartVoltsList, BalanceStartVoltsLabel)
                        If Val > 3.5 + 0.001 Then ERR("should be <= 3.5 volts", BalanceStartVoltsList, BalanceStartVoltsLabel)
                        ' Balance start must not exceed the charge voltage, which is loaded again
                        ' here for the comparison.
                        If Val > LoadChargeVoltsVal(EPNum) Then ERR("should be < CHARGE VOLTS", BalanceStartVoltsList, BalanceStartVoltsLabel)

                        ' The set point must lie between -50 and 0 mV, and it is then measured
                        ' against the dead band.
                        Val = LoadBalSetPointVal(EPNum)
                        If Val < -50 Then ERR("shoud be >= -50mV", BalSetPointList, BalSetPointLabel)
                        If Val > 0 + 0.001 Then ERR("should be <= 0mV", BalSetPointList, BalSetPointLabel)
                        SelectVal = LoadBalDeadBandVal(EPNum)
                        If SelectVal < 1 Then ERR("should be > 1mV", BalDeadBandList, BalDeadBandLabel)
                        If SelectVal > 50 Then ERR("should be less than 50mV", BalDeadBandList, BalDeadBandLabel)
                        ' |set point / dead band| must lie in 0.25 to 0.75: -10 with 20 gives 0.5
                        ' and passes, -20 gives 1.0 and -4 gives 0.2, both flagged. The guard
                        ' skips a zero dead band, already reported, which would give infinity or
                        ' NaN.
                        If SelectVal <> 0 Then
                            SelectVal = Math.Abs(Val / SelectVal)
                            If SelectVal > 0.75 Or SelectVal < 0.25 Then ERR("should be about half of the Balance Dead Band", BalSetPointList, BalSetPointLabel)
                        End If
                        ' Balance current limit must lie in 100 to 2000; the message states the
                        ' top as 2A.
                        Val = LoadBalAmpsLimitVal(EPNum)
                        If Val < 100 Then ERR("should be > 100mA", BalAmpsLimitList, BalAmpsLimitLabel)
                        If Val > 2000 Then ERR("should be <= 2A", BalAmpsLimitList, BalAmpsLimitLabel)


                        Val = LoadTermModeVal(EPNum)
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)

                        ' Charge timeout is capped at 16 hours with no OEM exemption, unlike the
                        ' later node branches.
                        If LoadRenrafenTimeOutVal(EPNum) > 16 Then ERR("should be <= 16 hours", RenrafenTimeOutList, RenrafenTimeOutLabel) 'LiFePo4
                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)
                    ' Must stay above the generic RequireNodes = 1 case, which would otherwise
                    ' catch chemistry 14 and apply its much higher voltage limits.
                    Case LoadRequireNodesVal(EPNum) = 1 And LoadChemistryVal(EPNum) = 14
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for Lithium", PowerModeList, PowerModeLabel)

                        Val = LoadCellOverVoltageVal(EPNum)
                        ' Voltage limits in this branch are lower throughout: overvoltage 2.5 to
                        ' 3.0, charge 2 to 3.0, discharge 1 to 2.5, and restore at most 2.2.
                        If Val < 2.5 Or Val > 3.0 Then ERR("should be between 2.5V and 3.0V", CellOverVoltageList, CellOverVoltageLabel)

                        If LoadVerifyCellsMinutesVal(EPNum) <> 0 Then ERR("should be set to none", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        '1.00 is the step size or the Menu (0.016), so that this number will always show in the menu at a min.

                        If LoadStopCellsChangeVal(EPNum) <> 0 Then ERR("needs to be set to no", StopCellsChangeList, StopCellsChangeLabel)
                        If LoadTrickleCurrentVal(EPNum) <> 0 Then ERR("should be set to zero", TrickleCurrentList, TrickleCurrentLabel)

                        CheckFuelErrors(EPNum)
                        If OEMPassword = "" And LoadLowVoltTimeVal(EPNum) = 0 Then ERR("Flag a Bad Pack is only for OEM usage", LowVoltTimeList, LowVoltTimeLabel) 'Only the OEM is allowed to change away from the 0
                        If LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)

                        If LoadCellsVal(EPNum) > 8 Then ERR("should be <= 8", CellsList, CellsLabel)
                        ' Both unbalanced limits are capped at 4 and Cells at 8, with no check
                        ' that Cells stays under either limit.
                        If LoadUnbalCellLimitVal(EPNum) > 4 Then ERR("should be <= 4", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LoadUnbalAutoCellLimitVal(EPNum) > 4 Then ERR("should be <= 4", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 3 Then ERR("should be <= 3C", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        If LoadAutoRenrafenRateVal(EPNum) > Val Then ERR("should be set <= the Max Auto Charge Rate", ChargeAmpsList, ChargeAmpsLabel)


                        Val = LoadChargeVoltsVal(EPNum)
                        If Val < 2 Then ERR("should be >= 2V", ChargeVoltsList, ChargeVoltsLabel)
                        If Val > 3.0 Then ERR("should be <= 3.0V", ChargeVoltsList, ChargeVoltsLabel)

                        Val = LoadDischargeVoltsVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1.0V", DischargeVoltsList, DischargeVoltsLabel)
                        If Val > 2.5 Then ERR("should be <= 2.5V", DischargeVoltsList, DischargeVoltsLabel)

                        Val = LoadLowVoltRestoreVal(EPNum)
                        If Val > 2.2 Then ERR("should be <= 2.2V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If LoadLowVoltRestoreAVal(EPNum) = 0 Then ERR("should not be zero", LowVoltRestoreAList, LowVoltRestoreALabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)
                        If Val < 4.3 Then ERR("should be >= 4.3V", CellDetectMaxVList, CellDetectMaxVLabel)
                        ' The detect maximum slack is 0.01 here rather than the 0.001 used in the
                        ' non-node branches.
                        If Val > 5 + 0.01 Then ERR("should be <= 5V", CellDetectMaxVList, CellDetectMaxVLabel)

                        'Balance Settings

                        LithiumVal = LoadBalanceModeVal(EPNum)

                        Val = LoadSafetyRenrafenMaxVal(EPNum)
                        ' When OEMPassword is empty and balancing is on, a safety max below 1 is
                        ' flagged; with a password, only the 2.5 ceiling applies.
                        If OEMPassword = "" And Val < 1 And LithiumVal > 0 Then ERR("should be greater than 1 volts", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)
                        If Val > 2.5 Then ERR("should be less than 2.5 volts", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)

                        'Lock the Safety Charge Max Deadband to 150mV
                        If LoadSafetyRenrafenDiffVal(EPNum) <> 150 Then ERR("should be 150mV", SafetyRenrafenDiffList, SafetyRenrafenDiffLabel)

                        If LithiumVal > 2 Then ERR("should be the one of the first 3 choices", BalanceModeList, BalanceModeLabel)

                        Val = LoadBalanceStartVoltsVal(EPNum)
                        ' Balance start must lie in 2.0 to 2.5 for this chemistry.
                        If Val < 2 Then ERR("should be >= 2.0 volts", BalanceStartVoltsList, BalanceStartVoltsLabel)
                        If Val > 2.5 Then ERR("should be <= 2.5 volts", BalanceStartVoltsList, BalanceStartVoltsLabel)

                        ' Balance start must also stay at or below the charge voltage; a start of
                        ' 2.5 with charge volts 2.4 is flagged.
                        If Val > LoadChargeVoltsVal(EPNum) Then ERR("should be < CHARGE VOLTS", BalanceStartVoltsList, BalanceStartVoltsLabel)

                        Val = LoadBalSetPointVal(EPNum)
                        If Val < -50 Then ERR("shoud be >= -50mV", BalSetPointList, BalSetPointLabel)
                        If Val > 0 Then ERR("should be <= 0mV", BalSetPointList, BalSetPointLabel)

                        SelectVal = LoadBalDeadBandVal(EPNum)
                        If SelectVal < 1 Then ERR("should be > 1mV", BalDeadBandList, BalDeadBandLabel)
                        If SelectVal > 50 Then ERR("should be less than 50mV", BalDeadBandList, BalDeadBandLabel)
                        ' The same half-of-the-dead-band ratio test as the branch above, skipped
                        ' for a zero dead band.
                        If SelectVal <> 0 Then
                            SelectVal = Math.Abs(Val / SelectVal)
                            If SelectVal > 0.75 Or SelectVal < 0.25 Then ERR("should be about half of the Balance Dead Band", BalSetPointList, BalSetPointLabel)
                        End If

                        Val = LoadBalAmpsLimitVal(EPNum)
                        If Val < 100 Then ERR("should be > 100mA", BalAmpsLimitList, BalAmpsLimitLabel)
                        If Val > 2000 Then ERR("should be <= 2A", BalAmpsLimitList, BalAmpsLimitLabel)

                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)

                        Val = LoadTermModeVal(EPNum)
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)

                        ' The 8-hour charge timeout cap is waived when an OEMPassword is set.
                        If OEMPassword = "" And LoadRenrafenTimeOutVal(EPNum) > 8 Then ERR("should be <= 8 hours", RenrafenTimeOutList, RenrafenTimeOutLabel)
                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)


                    ' Catches every RequireNodes = 1 preset whose chemistry matched no case above;
                    ' chemistry 13 gets the higher 4.40 overvoltage and 4.35 charge ceilings, all
                    ' others 4.35 and 4.30.
                    Case LoadRequireNodesVal(EPNum) = 1 'LiCo2, LiMn, LiNiMnCo
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for Lithium", PowerModeList, PowerModeLabel)

                        If LoadChemistryVal(EPNum) = 13 Then
                            Val = LoadCellOverVoltageVal(EPNum)
                            If Val < 3 Or Val > 4.4 + 0.0001 Then ERR("should be between 3V and 4.40V", CellOverVoltageList, CellOverVoltageLabel)
                        Else 'LiMn & LiNiMnCo
                            Val = LoadCellOverVoltageVal(EPNum)
                            If Val < 3 Or Val > 4.35 Then ERR("should be between 3V and 4.35V", CellOverVoltageList, CellOverVoltageLabel)
                        End If

                        If LoadVerifyCellsMinutesVal(EPNum) <> 0 Then ERR("should be set to none", VerifyCellsMinutesList, VerifyCellsMinutesLabel)

                        If LoadStopCellsChangeVal(EPNum) <> 0 Then ERR("needs to be set to no", StopCellsChangeList, StopCellsChangeLabel)
                        If LoadTrickleCurrentVal(EPNum) <> 0 Then ERR("should be set to zero", TrickleCurrentList, TrickleCurrentLabel)

                        CheckFuelErrors(EPNum)
                        ' Flag-a-Bad-Pack with a low-volt time of 0 is refused only when
                        ' OEMPassword is empty, as in the other lithium branches.
                        If OEMPassword = "" And LoadLowVoltTimeVal(EPNum) = 0 Then ERR("Flag a Bad Pack is only for OEM usage", LowVoltTimeList, LowVoltTimeLabel) 'Only the OEM is allowed to change away from the 0


                        If LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)


                        ' Cells up to 8 and both unbalanced limits up to 4, with no cross-check
                        ' between them.
                        If LoadCellsVal(EPNum) > 8 Then ERR("should be <= 8", CellsList, CellsLabel)
                        If LoadUnbalCellLimitVal(EPNum) > 4 Then ERR("should be <= 4", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LoadUnbalAutoCellLimitVal(EPNum) > 4 Then ERR("should be <= 4", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 3 Then ERR("should be <= 3C", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        If LoadAutoRenrafenRateVal(EPNum) > Val Then ERR("should be set <= the Max Auto Charge Rate", ChargeAmpsList, ChargeAmpsLabel)


                        Val = LoadChargeVoltsVal(EPNum)
                        If Val < 3 Then ERR("should be >= 3V", ChargeVoltsList, ChargeVoltsLabel)
                        If LoadChemistryVal(EPNum) = 13 Then
                            If Val > 4.35 + 0.001 Then ERR("should be <= 4.35V", ChargeVoltsList, ChargeVoltsLabel)
                        Else
                            If Val > 4.3 + 0.001 Then ERR("should be <= 4.30V", ChargeVoltsList, ChargeVoltsLabel)
                        End If

                        Val = LoadDischargeVoltsVal(EPNum)
                        ' Discharge volts must lie in 2.5 to 4, and restore volts in 2.5 to 3.6
                        ' with a non-zero restore current.
                        If Val < 2.5 Then ERR("should be >= 2.5V", DischargeVoltsList, DischargeVoltsLabel)
                        If Val > 4 Then ERR("should be <= 4V", DischargeVoltsList, DischargeVoltsLabel)

                        Val = LoadLowVoltRestoreVal(EPNum)
                        If Val < 2.5 Then ERR("should be >= 2.5V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If Val > 3.6 + 0.001 Then ERR("should be <= 3.6V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If LoadLowVoltRestoreAVal(EPNum) = 0 Then ERR("should not be zero", LowVoltRestoreAList, LowVoltRestoreALabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)
                        If Val < 4.3 Then ERR("should be >= 4.3V", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 5 + 0.01 Then ERR("should be <= 5V", CellDetectMaxVList, CellDetectMaxVLabel)

                        'Balance Settings

                        LithiumVal = LoadBalanceModeVal(EPNum)

                        Val = LoadSafetyRenrafenMaxVal(EPNum)
                        ' The same OEM-gated safety max rule as the branch above, with a 3 floor
                        ' and a 3.9 ceiling.
                        If OEMPassword = "" And Val < 3 And LithiumVal > 0 Then ERR("should be greater than 3 volts", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)
                        If Val > 3.9 + 0.001 Then ERR("should be less than 3.9 volts", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)

                        If LoadSafetyRenrafenDiffVal(EPNum) <> 150 Then ERR("should be 150mV", SafetyRenrafenDiffList, SafetyRenrafenDiffLabel)

                        If LithiumVal > 2 Then ERR("should be the one of the first 3 choices", BalanceModeList, BalanceModeLabel)

                        Val = LoadBalanceStartVoltsVal(EPNum)
                        ' 3.299 rather than 3.3 keeps an exact 3.3 from failing: the Single 3.3
                        ' widens to about 3.2999999523, which is below the Double 3.3.
                        If Val < 3.299 Then ERR("should be >= 3.3 volts", BalanceStartVoltsList, BalanceStartVoltsLabel)
                        If Val > 4.1 + 0.001 Then ERR("should be <= 4.1 volts", BalanceStartVoltsList, BalanceStartVoltsLabel)

                        If Val > LoadChargeVoltsVal(EPNum) Then ERR("should be < CHARGE VOLTS", BalanceStartVoltsList, BalanceStartVoltsLabel)

                        Val = LoadBalSetPointVal(EPNum)
                        If Val < -50 Then ERR("shoud be >= -50mV", BalSetPointList, BalSetPointLabel)
                        If Val > 0 Then ERR("should be <= 0mV", BalSetPointList, BalSetPointLabel)

                        SelectVal = LoadBalDeadBandVal(EPNum)
                        If SelectVal < 1 Then ERR("should be > 1mV", BalDeadBandList, BalDeadBandLabel)
                        If SelectVal > 50 Then ERR("should be less than 50mV", BalDeadBandList, BalDeadBandLabel)
                        If SelectVal <> 0 Then
                            SelectVal = Math.Abs(Val / SelectVal)
                            If SelectVal > 0.75 Or SelectVal < 0.25 Then ERR("should be about half of the Balance Dead Band", BalSetPointList, BalSetPointLabel)
                        End If

                        Val = LoadBalAmpsLimitVal(EPNum)
                        If Val < 100 Then ERR("should be > 100mA", BalAmpsLimitList, BalAmpsLimitLabel)
                        If Val > 2000 Then ERR("should be <= 2A", BalAmpsLimitList, BalAmpsLimitLabel)

                        ' Peak detect skip must lie in 1 to 10 minutes, the same range as the
                        ' other lithium and lead branches.
                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)

                        Val = LoadTermModeVal(EPNum)
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)

                        If OEMPassword = "" And LoadRenrafenTimeOutVal(EPNum) > 8 Then ERR("should be <= 8 hours", RenrafenTimeOutList, RenrafenTimeOutLabel)
                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)

                    ' Catches every RequireNodes = 0 preset whose chemistry matched no case above,
                    ' including chemistries 13 and 14 without nodes.
                    Case LoadRequireNodesVal(EPNum) = 0 'Unbalanced Lithium
                        'No Screen or Site changes allowed
                        If LoadPowerModeVal(EPNum) <> 1 Then ERR("should be CCCV for Lithium", PowerModeList, PowerModeLabel)
                        Val = LoadCellOverVoltageVal(EPNum)

                        If Val < 3 Or Val > 4.35 Then ERR("should be between 3V and 4.35V", CellOverVoltageList, CellOverVoltageLabel)

                        Val = LoadVerifyCellsMinutesVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1 minute", VerifyCellsMinutesList, VerifyCellsMinutesLabel)
                        If Val > 5 Then ERR("should be <= 5 minutes", VerifyCellsMinutesList, VerifyCellsMinutesLabel)

                        If LoadStopCellsChangeVal(EPNum) <> 1 Then ERR("needs to be set to yes", StopCellsChangeList, StopCellsChangeLabel)
                        If LoadTrickleCurrentVal(EPNum) <> 0 Then ERR("should be set to zero", TrickleCurrentList, TrickleCurrentLabel)

                        ' The screen-slot rules here are waived when an OEMPassword is set; the
                        ' menu 9 or 3 rule below is not.
                        If OEMPassword = "" And LoadScreenVal(EPNum, 0) <> 5 Then ERR2("Unbalanced Lithium must show the CHEM  CHEM  CHEM in screen 1", Screen0HideList)
                        If OEMPassword = "" And LoadScreenVal(EPNum, 1) <> 6 Then ERR2("UnBalanced Lithium must show the Cell Count= 00S  in screen 2", Screen1HideList)
                        If Not ScreensHaveMenu(EPNum, 9) And Not ScreensHaveMenu(EPNum, 3) Then ERR2("Screen 00S Pack=00.000V or CHEM +0.00A 0000 is requried to be visible in the list", Screen0HideList)
                        ScreenRemove(EPNum, 12)

                        CheckFuelErrors(EPNum)
                        If OEMPassword = "" And LoadZeroChargeVal(EPNum) = 1 Then ERR("needs to be set to No", ZeroChargeList, ZeroChargeLabel)

                        Val = LoadCellsVal(EPNum)
                        SelectVal = LoadUnbalCellLimitVal(EPNum)
                        LithiumVal = LoadUnbalAutoCellLimitVal(EPNum)
                        ' All three cell values are capped at 2, and the auto limit may not exceed
                        ' UnbalCellLimit.
                        If Val > 2 Then ERR("should be <= 2", CellsList, CellsLabel)
                        If SelectVal > 2 Then ERR("should be <= 2", UnbalCellLimitList, UnbalCellLimitLabel)
                        If LithiumVal > 2 Then ERR("should be <= 2", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        If LithiumVal > SelectVal Then ERR("should be <= Unbal Cell Limit", UnbalAutoCellLimitList, UnbalAutoCellLimitLabel)

                        Val = LoadMaxAutoRenrafenRateVal(EPNum)
                        If Val > 1 Then ERR("should be <= 1C", MaxAutoRenrafenRateList, MaxAutoRenrafenRateLabel)
                        If LoadAutoRenrafenRateVal(EPNum) > Val Then ERR("should be set <= the Max Auto Charge Rate", ChargeAmpsList, ChargeAmpsLabel)
                        ' Besides staying under the maximum auto rate, the auto rate itself is
                        ' capped at 1.
                        If LoadAutoRenrafenRateVal(EPNum) > 1 Then ERR("should be set <= 1C", ChargeAmpsList, ChargeAmpsLabel)

                        ' SelectVal still holds UnbalCellLimit, so these four limits apply only
                        ' when it is not 1; a single-cell limit escapes them. ChargeAmps compares
                        ' against 2000 while MaxAutoAmps and MaxAmps compare against 2, all for
                        ' the same 2A.
                        If SelectVal <> 1 And LoadChargeAmpsVal(EPNum) > 2000 Then ERR("should be <= 2A", ChargeAmpsList, ChargeAmpsLabel)

                        If SelectVal <> 1 And LoadMaxAutoAmpsVal(EPNum) > 2 Then ERR("should be <= 2A", MaxAutoAmpsList, MaxAutoAmpsLabel)
                        If SelectVal <> 1 And LoadMaxAmpsVal(EPNum) > 2 Then ERR("should be <= 2A", MaxAmpsList, MaxAmpsLabel)
                        If SelectVal <> 1 And LoadRenrafenTimeOutVal(EPNum) > 4 Then ERR("should be <= 4 hours", RenrafenTimeOutList, RenrafenTimeOutLabel)

                        If SelectVal <> 1 And LoadCVTimeoutMinVal(EPNum) <> 15 Then ERR("should be set to 15 Min", CVTimeoutList, CVTimeoutLabel)

                        ' From here SelectVal is the charge voltage, which the detect-maximum test
                        ' below relies on.
                        SelectVal = LoadChargeVoltsVal(EPNum)
                        If SelectVal < 3 Then ERR("should be >= 3V", ChargeVoltsList, ChargeVoltsLabel)
                        If SelectVal > 4.2 + 0.001 Then ERR("should be <= 4.2V", ChargeVoltsList, ChargeVoltsLabel)

                        Val = LoadDischargeVoltsVal(EPNum)
                        If Val < 2.5 Then ERR("should be >= 2.5V", DischargeVoltsList, DischargeVoltsLabel)
                        If Val > 4 + 0.001 Then ERR("should be <= 4V", DischargeVoltsList, DischargeVoltsLabel)

                        Val = LoadLowVoltRestoreVal(EPNum)
                        If Val < 2.5 Then ERR("should be >= 2.5V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If Val > 3.6 + 0.001 Then ERR("should be <= 3.6V", LowVoltRestoreList, LowVoltRestoreLabel)
                        If LoadLowVoltRestoreAVal(EPNum) = 0 Then ERR("should not be zero", LowVoltRestoreAList, LowVoltRestoreALabel)

                        If LoadTrickleOnlyVal(EPNum) = 1 Then ERR("should be set to no", TrickleOnlyList, TrickleOnlyLabel)
                        If LoadAutoTrickleVal(EPNum) = 1 Then ERR("should be set to no", AutoTrickleList, AutoTrickleLabel)

                        Val = LoadCellDetectMaxVVal(EPNum)
                        If Val < 4.3 Then ERR("should be >= 4.3V", CellDetectMaxVList, CellDetectMaxVLabel)
                        ' The detect maximum must exceed the charge voltage; charge volts 4.2 with
                        ' a detect maximum of 4.2 is flagged.
                        If SelectVal >= Val Then ERR("should be > the charge voltage", CellDetectMaxVList, CellDetectMaxVLabel)
                        If Val > 5 + 0.001 Then ERR("should be <= 5V", CellDetectMaxVList, CellDetectMaxVLabel)

                        SelectVal = LoadCellDetectMinVVal(EPNum)
                        If SelectVal < 3 Then ERR("should be >= 3.0V", CellDetectMinVList, CellDetectMinVLabel)
                        If Val <= SelectVal Then ERR("should be > Min Cell Detect V", CellDetectMaxVList, CellDetectMaxVLabel)

                        ' Safety max must be zero without nodes, whereas the node branches require
                        ' a value in a range.
                        If LoadSafetyRenrafenMaxVal(EPNum) <> 0 Then ERR("should be set to none", SafetyRenrafenMaxList, SafetyRenrafenMaxLabel)

                        Val = LoadPeakDetSkipMinVal(EPNum)
                        If Val < 1 Then ERR("should be >= 1min", PeakDetSkipMinList, PeakDetSkipMinLabel)
                        If Val > 10 Then ERR("should be <= 10 min", PeakDetSkipMinList, PeakDetSkipMinLabel)

                        Val = LoadTermModeVal(EPNum)
                        If Val <> 1 And Val <> 3 And Val <> 4 Then ERR("should be set to C/? or Reaches Charge Voltage", TermModeList, TermModeLabel)

                        If LoadRequireRenrafenVoltsVal(EPNum) <> 0 Then ERR("should be set to no", RequireRenrafenVoltsList, RequireRenrafenVoltsLabel)
                        ' CV termination 0 and error-amps change 1 are refused here too.
                        If LoadCVTerminationVal(EPNum) = 0 Then ERR("should not be set at 1/20C", CVTerminationList, CVTerminationLabel)
                        If LoadErrorAmpsChangeVal(EPNum) <> 0 Then ERR("should be set to No", ErrorAmpsChangeList, ErrorAmpsChangeLabel)
                        Val = LoadAutoDetectMaxVVal(EPNum)
                        ' The auto-detect maximum must lie in 4.3 to 5 and also exceed the charge
                        ' voltage, which is loaded again for the comparison.
                        If Val < 4.3 Then ERR("should be >= 4.3V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If Val > 5 Then ERR("should be <= 5V", AutoDetectMaxVList, AutoDetectMaxVLabel)
                        If LoadChargeVoltsVal(EPNum) >= Val Then ERR("should be > the charge voltage", AutoDetectMaxVList, AutoDetectMaxVLabel)

                    ' Reached only when RequireNodes is neither 0 nor 1 and the chemistry is not
                    ' 6, 7, 8, 10, 11 or 12.
                    Case True
                        ERR(" Unknown", ChemistryList, ChemistryLabel)

                End Select

                ' A preset with no errors gets a version of 1.0 in VersionFormat saved and is
                ' marked validated. With errors, it is marked not validated and its count joins
                ' the run total. Flags are saved inside the loop, so presets checked before an
                ' exception keep their new state.
                If ERRCnt = 0 Then
                    SaveVersion(Format(1.0F, VersionFormat), EPNum, False)
                    SaveValidated(EPNum, True)
                Else
                    EPCntAll = EPCntAll + ERRCnt
                    SaveValidated(EPNum, False)
                End If
            End If

        Next


        ' The footer and hints are added only when at least one error was found, after all
        ' presets' messages.
        If EPCntAll > 0 Then
            ERRText = ERRText + vbCrLf + "-----------------------------------------------------" + vbCrLf
            ERRText = ERRText + vbCrLf + "Double Click on the error to jump to the Preset Property page"
            ERRText = ERRText + vbCrLf + "Hint:  Some voltage menus might not show every 1mV choice.  Pick the closest value."
        End If

        ' EPCntAll counts errors, not failing presets, so "1 Error" means exactly one error across
        ' the whole range.
        Select Case True
            Case EPCntAll = 0
                ' Only this case clears PresetErrors, and it also bumps ERRLine by one beside the
                ' no-errors text; the other cases leave PresetErrors set from the start of the
                ' run.
                PresetErrors = False
                ErrorBox.Text = vbCrLf + "No Preset Errors Found"
                ERRLine = ERRLine + 1
                TabErrors.Text = "No Errors"
            Case EPCntAll = 1
                ErrorBox.Text = ERRText
                TabErrors.Text = "1 Error"
            Case True
                ErrorBox.Text = ERRText
                ' Format with "0" prints the total as a whole number, as in "12 Errors".
                TabErrors.Text = Format(EPCntAll, "0") + " Errors"

        End Select

        Watch.Stop()
        ' Both branches at the top set DebugName to a non-empty string, so the timing line is
        ' always written, such as "CheckPresetErrors ALL   42mS".
        If DebugName <> "" Then WriteLogBox(DebugName + "  " + Watch.ElapsedMilliseconds.ToString + "mS")

    End Sub

End Class
