Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Object
Imports System.Net.WebRequestMethods
Imports System.Text.UTF8Encoding
Imports System.Security.Permissions
Imports System.Security.AccessControl
Imports System.Windows

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the enabled state of every preset field for PresetSelected. Each field starts from a
    ''' common baseline, then stored preset values switch fields off and write the reason into the
    ''' field's Text. Finally each flag is applied to its controls and the elapsed time is logged.
    ''' </summary>
    Public Sub EnablePresetDetails()
        ' Chemistry values 6 and 7 only affect StartPacks in this method.
        Dim HideDeveloper As Boolean = (LoadChemistryVal(PresetSelected) = 6) Or (LoadChemistryVal(PresetSelected) = 7)

        'Only show developer options on advanced screens
        Dim DeveloperShow As Boolean
        ' The developer flag gates Optimization here and widens VerifyPresetEnabled to presets
        ' above 25.
        DeveloperShow = AdvancedProperties.Checked And ShowDeveloper

        Dim AdvancedOK As Boolean
        AdvancedOK = AdvancedProperties.Checked

        Dim EnableAll As Boolean = True

        Dim VerifyPresetEnabled As Boolean
        ' VB's And binds tighter than Or, so this reads as Show = 1 And (Selected <= 25 Or
        ' (Advanced And Developer)). A shown preset 10 passes on its own, while a shown preset 30
        ' passes only with both the advanced view and developer mode on. Every operand is
        ' evaluated, because VB's And and Or do not short-circuit.
        VerifyPresetEnabled = PresetShowVal(PresetSelected) = 1 And (PresetSelected <= 25.0F Or AdvancedProperties.Checked And ShowDeveloper)

        ' The lock flag is folded into every baseline flag below and into EnableOptimization, so a
        ' locked preset leaves only the LockPreset field editable, and only while the preset is
        ' shown. For example, a shown preset 5 whose stored lock value is 1 gets
        ' VerifyPresetEnabled True and PresetLocked True, so every "VerifyPresetEnabled And Not
        ' PresetLocked" flag starts False and EnableLockPreset starts True.
        Dim PresetLocked As Boolean
        ' Any value other than 1 counts as unlocked.
        PresetLocked = LoadLockPresetVal(PresetSelected) = 1

        ' Started after the first stored values are read, so those reads are not included in the
        ' logged time.
        Dim EnablePresetStopWatch As New Stopwatch
        ' The timed span covers every rule below, including all the stored-value reads inside the
        ' If tests, the save call made when the auto rate is 0, and every Enabled write in the
        ' apply phase.
        EnablePresetStopWatch.Start()

        'Advanced properties enable
        Dim EnableOptimization As Boolean = DeveloperShow And VerifyPresetEnabled And Not PresetLocked
        ' Baseline for every editable field: the preset must be shown and unlocked. The rules
        ' below can only narrow this.
        Dim EnableChargeAmps As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' ChargeVolts is cleared when power mode is anything other than 1, and again when trickle
        ' only is 1. For example, a shown, unlocked preset with power mode 2 and trickle only 0
        ' starts True, then the "Not mode = 1" block clears it and leaves the note "No CCCV Mode".
        Dim EnableChargeVolts As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' Add8mV follows exactly the same two rules as ChargeVolts, so these two flags always end
        ' up equal.
        Dim EnableAdd8mV As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' SafetyRenrafenAmps can be cleared by four rules: safety max 0, power mode 0, require
        ' nodes 0 and trickle only 1. The note shown comes from the last of these that ran.
        Dim EnableSafetyRenrafenAmps As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' SafetyRenrafenStop is cleared by the same four rules as SafetyRenrafenAmps, in the same
        ' order, so the two always carry the same flag and the same note.
        Dim EnableSafetyRenrafenStop As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' ColdWeatherVolts is cleared by a cold weather temp of 0, by any power mode other than 1
        ' and by trickle only 1. With temp 0 and power mode 1, the note stays "No Cold Weather
        ' Mode".
        Dim EnableColdWeatherVolts As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' ColdWeatherTemp is never cleared by its own stored value of 0. Only a power mode other
        ' than 1 or trickle only 1 disables it, so with temp 0 and power mode 1 the temp stays
        ' editable while ColdWeatherVolts is greyed out.
        Dim EnableColdWeatherTemp As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' LowVoltRestore is cleared only by zero charge 1 or power mode 0. Its own value of 0
        ' disables only the two dependent fields, so the selector can still be turned back on.
        Dim EnableLowVoltRestore As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' LowVoltTime can pick up three notes in turn. With zero charge 1, LV restore 0 and power
        ' mode 0, it shows "0V Allowed", then "No LV Restore", then finally "No Renrafen Power
        ' Mode".
        Dim EnableLowVoltTime As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' LowVoltRestoreA is cleared by the same three rules as LowVoltTime, in the same order, so
        ' the two always end with the same flag and note.
        Dim EnableLowVoltRestoreA As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' TrickleOnly is cleared when no trickle current source is set, or when auto trickle is 1
        ' while trickle only is not 1. The trickle-only block further down does not touch this
        ' flag, so a preset with trickle only set can still switch it off here.
        Dim EnableTrickleOnly As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' FastAvgRenrafen is cleared only by power mode 0.
        Dim EnableFastAvgRenrafen As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' FastAvgDsch is cleared only by discharge mode 0. Power mode and trickle only leave it
        ' alone.
        Dim EnableFastAvgDsch As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' TrickleTimeout is cleared only when both the trickle current and auto trickle are 0.
        ' Trickle only 1 does not disable it.
        Dim EnableTrickleTimeout As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' DischargeAmps, DischargeVolts and DschTimeOut are cleared only by discharge mode 0, and
        ' they share the DischargeMode0Str note.
        Dim EnableDischargeAmps As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableDischargeVolts As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' Cycles has three rules: power mode 0, discharge mode 0, or store 1 while discharge mode
        ' is nonzero. For example, power mode 0 with discharge mode 2 and store 1 ends with "Store
        ' Only", because that rule runs after the power rule.
        Dim EnableCycles As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableDschTimeOut As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' BeepAt is cleared by power mode 0 or use fuel 0. With both set, the later fuel rule
        ' leaves the note "No Fuel".
        Dim EnableBeepAt As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' AutoAmpsMode, StartAutoAmps and MaxAutoAmps share three rules: power mode 0, use fuel 0
        ' and a max auto rate of 0. The rate rule runs last, so its note wins whenever it applies.
        Dim EnableAutoAmpsMode As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableStartAutoAmps As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableMaxAutoAmps As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' The eleven FuelTable flags from 0 to 100 are each cleared by power mode 0 or use fuel 0
        ' and nothing else. When both apply, "No Fuel" is left, because the fuel rule runs second.
        Dim EnableFuelTable0 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable10 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable20 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable30 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable40 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable50 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable60 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable70 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable80 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable90 As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableFuelTable100 As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' NiCdDetection is cleared by power mode 0, by term mode 2 (note "Peak Detect
        ' Termination") and by trickle only 1, with the trickle note taking precedence. Its stored
        ' value is also read by the term mode 1 and 3 cases to decide which fields those modes
        ' disable.
        Dim EnableNiCdDetection As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' ErrorAmpsChange is cleared only by power mode 0 or trickle only 1.
        Dim EnableErrorAmpsChange As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' RenrafenOffset is cleared by power mode 0 or use fuel 0, and "No Fuel" wins when both
        ' apply.
        Dim EnableRenrafenOffset As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' The seven unbalanced cell-detection flags, from UnbalCellLimit to CellDetectMinV, are
        ' cleared only in the nodes-required branch. With require nodes 0, they stay at the
        ' baseline even under power mode 0 or trickle only.
        Dim EnableUnbalCellLimit As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableUnbalAutoCellLimit As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableVerifyCellsMinutes As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableStopCellsChange As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableCellDetectMaxV As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableAutoDetectMaxV As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableCellDetectMinV As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' BalanceMode is cleared by power mode 0 or require nodes 0, never by its own value. When
        ' its value is 0, it greys out the other balance fields instead.
        Dim EnableBalanceMode As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' SafetyRenrafenMax is cleared by power mode 0, require nodes 0 or trickle only 1. Its own
        ' value of 0 disables only Diff, Amps and Stop, so the max field stays editable to turn
        ' safety charging back on.
        Dim EnableSafetyRenrafenMax As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableSafetyRenrafenDiff As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' BalanceSpeed16x, BalSetPoint, BalCharge, BalDischarge and BalDeadBand are each cleared
        ' by power mode 0, require nodes 0, or balance mode 0 when nodes are required.
        Dim EnableBalanceSpeed16x As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' BalanceStartVolts has one more rule than the other balance fields. With nodes required,
        ' balance mode nonzero and BalCharge 0, it shows "Balance only at C.V.". If balance mode
        ' is 0, the ElseIf means BalCharge is not read at all.
        Dim EnableBalanceStartVolts As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableBalSetPoint As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableBalCharge As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableBalDischarge As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableBalDeadBand As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' BalAmpsLimit is the only balance field that BalanceCSET 1 disables. For example, with
        ' nodes required, balance mode 1 and CSET 1, it ends up disabled with "Set to CSET/10".
        Dim EnableBalAmpsLimit As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' BalanceCSET is cleared by power mode 0, require nodes 0, or balance mode 0 when nodes
        ' are required. Its own value 1 disables only BalAmpsLimit.
        Dim EnableBalanceCSET As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' RequireBalanceDone is touched by seven rules: power mode 0, require nodes 0, balance
        ' mode 0, term modes 0, 2 and 3, and trickle only. For example, power mode 0 with term
        ' mode 0 ends with "Term. Not Selected", because the term rule runs later.
        Dim EnableRequireBalanceDone As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableReduceFallback As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' RequireRenrafenVolts is cleared by power mode 0, require nodes 0, term modes 0 and 2,
        ' and trickle only. Term modes 1, 3 and 4 leave it on.
        Dim EnableRequireRenrafenVolts As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' CVBadPack and CVTimeout are each cleared by power mode 0, term modes 0 and 2, and
        ' trickle only 1.
        Dim EnableCVBadPack As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableCVTimeout As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' CVTermination is cleared by power mode 0, by each term mode from 0 to 4 except mode 1,
        ' and by trickle only. Mode 1 leaves it enabled whatever the NiCd detection value.
        Dim EnableCVTermination As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' ManualTerm is cleared by power mode 0, term modes 0, 2 and 3, term mode 1 with NiCd
        ' detection 0, and trickle only. Under mode 4 it stays enabled, while CVTermination shows
        ' "Manual Termination".
        Dim EnableManualTerm As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' PeakDetSkipMin and ReduceFallback are cleared by power mode 0, term modes 0 and 4, term
        ' modes 1 and 3 when NiCd detection is 0, and trickle only.
        Dim EnablePeakDetSkipMin As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' FallbackVolts is not in the power mode 0 list. With power mode 0, trickle only 0 and
        ' term mode 2, it stays enabled, while PeakDetSkipMin and ReduceFallback are disabled.
        Dim EnableFallbackVolts As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' PowerMode is cleared only by trickle only 1, so its own value of 0 never greys it out.
        Dim EnablePowerMode As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' TermMode is cleared by power mode 0 or trickle only 1. Its own value of 0 only disables
        ' the fields it governs.
        Dim EnableTermMode As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' RenrafenTimeOut and MaxAmps are each cleared only by power mode 0 or trickle only 1.
        Dim EnableRenrafenTimeOut As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableMaxAmps As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' MaxAutoRenrafenRate is cleared by power mode 0, use fuel 0 and trickle only, in that
        ' order. Its own value of 0 triggers the save call and disables only the three auto-amps
        ' fields.
        Dim EnableMaxAutoRenrafenRate As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' The lock field ignores the lock state so a locked preset can still be unlocked here.
        ' Only hiding the preset disables it.
        Dim EnableLockPreset As Boolean = VerifyPresetEnabled
        ' Chemistry, ZeroCharge and Cells have no rule below, so they follow the baseline alone.
        Dim EnableChemistry As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableZeroCharge As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableCells As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' Chemistry 6 and 7 are excluded here and again below. The later block also adds chemistry
        ' 11 and writes the note.
        Dim EnableStartPacks As Boolean = VerifyPresetEnabled And Not PresetLocked And Not HideDeveloper
        ' Frequency and Inc5mA are cleared only by power mode 0.
        Dim EnableFrequency As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableInc5mA As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' TrickleCurrent is cleared only when auto trickle is 1 and trickle only is not 1. For
        ' example, auto trickle 1 with trickle only 0 shows "Trickle 1/20C", while auto trickle 1
        ' with trickle only 1 keeps the current editable.
        Dim EnableTrickleCurrent As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' VGain2P, CreatedON and Version are always False, so these controls are never editable on
        ' this screen, whatever the preset state.
        Dim EnableVGain2P As Boolean = False
        Dim EnableCreatedON As Boolean = False
        Dim EnableVersion As Boolean = False
        ' RequireNodes has no rule below, so it can always switch between the balanced and
        ' unbalanced field groups while the preset is shown and unlocked.
        Dim EnableRequireNodes As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' StoreRenrafenDsch is cleared by power mode 0 or discharge mode 0, never by its own
        ' value. When its value is 1, it disables EndDischarge, CoolDown and Cycles instead.
        Dim EnableStoreRenrafenDsch As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' CCCVDsch and DischargeProfile are cleared only by discharge mode 0.
        Dim EnableCCCVDsch As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' EndDischarge and CoolDown share the same three rules as Cycles: power mode 0, discharge
        ' mode 0, and store 1 under a nonzero discharge mode.
        Dim EnableEndDischarge As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableCoolDown As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' DischargeMode has no rule below, so it stays editable whenever the baseline allows, even
        ' with power mode 0.
        Dim EnableDischargeMode As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableDischargeProfile As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' Each ScreenNHide flag is cleared when that screen's stored value is 0 or when the screen
        ' is a safety screen. Only the zero-value rule changes its text.
        Dim EnableScreen0Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen1Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen2Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen3Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen4Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen5Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen6Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen7Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen8Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen9Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen10Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen11Hide As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' Each ScreenNExample flag is cleared only by the safety test for its screen index, and it
        ' also drives the matching ScreenNNumber control.
        Dim EnableScreen0Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen1Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen2Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen3Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen4Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen5Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen6Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen7Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen8Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen9Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen10Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen11Example As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' The ScreenNList flags have no rule below, so they equal the baseline.
        Dim EnableScreen0List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen1List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen2List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen3List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen4List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen5List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen6List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen7List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen8List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen9List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen10List As Boolean = VerifyPresetEnabled And Not PresetLocked
        Dim EnableScreen11List As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' PackCapacity has no rule below and follows the baseline alone.
        Dim EnablePackCapacity As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' UseFuel is cleared only by power mode 0. Its own value of 0 disables the fuel table and
        ' the fields that depend on it.
        Dim EnableUseFuel As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' CustomFuel is cleared by power mode 0 or use fuel 0, and "No Fuel" is left when both
        ' apply.
        Dim EnableCustomFuel As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' CellOverVoltage is cleared only by power mode 0.
        Dim EnableCellOverVoltage As Boolean = VerifyPresetEnabled And Not PresetLocked
        ' Checksum and ShowValidated are always disabled, as above.
        Dim EnableChecksum As Boolean = False
        Dim EnableShowValidated As Boolean = False
        ' AutoTrickle is cleared only by trickle only 1.
        Dim EnableAutoTrickle As Boolean = VerifyPresetEnabled And Not PresetLocked

        ' From here on, each rule only clears enable flags and never sets one back to True, so the
        ' order of rules cannot change which fields end up enabled. The order does decide the
        ' note, because a later rule overwrites the Text an earlier rule wrote. For example,
        ' SafetyRenrafenDiff with max 0, power mode 0 and trickle only set ends up showing "Trickle
        ' Only". Notes are written even when the preset is hidden or locked and everything is
        ' already off.
        If LoadSafetyRenrafenMaxVal(PresetSelected) = 0 Then
            ' A stored max of 0 disables the three dependent safety fields but not the max field.
            ' Power mode 0, require nodes 0 or trickle only 1 may later replace these notes.
            EnableSafetyRenrafenDiff = False
            SafetyRenrafenDiffList.Text = "No Safety Charge"
            EnableSafetyRenrafenAmps = False
            SafetyRenrafenAmpsList.Text = "No Safety Charge"
            EnableSafetyRenrafenStop = False
            SafetyRenrafenStopList.Text = "No Safety Charge"
        End If

        ' Power modes other than 1 overwrite this note with "No CCCV Mode".
        If LoadColdWeatherTempVal(PresetSelected) = 0 Then
            ' ColdWeatherTemp is not cleared here, so the temperature can be raised from 0 again.
            ' With power mode 1 and trickle only 0, this note survives.
            EnableColdWeatherVolts = False
            ColdWeatherVoltsList.Text = "No Cold Weather Mode"
        End If

        ' The 6 and 7 case repeats the baseline check so that the note is also written for those
        ' chemistries.
        If HideDeveloper Or LoadChemistryVal(PresetSelected) = 11 Then
            ' Chemistry 11 is added here and not in the baseline. For example, chemistry 11 starts
            ' EnableStartPacks True, and this block clears it with "Not Allowed".
            EnableStartPacks = False
            StartPacksList.Text = "Not Allowed"
        End If

        ' Zero charge 1 disables all three low-voltage restore fields. If LV restore is also 0,
        ' two of them are overwritten with "No LV Restore".
        If LoadZeroChargeVal(PresetSelected) = 1 Then
            EnableLowVoltRestore = False
            LowVoltRestoreList.Text = "0V Allowed"
            EnableLowVoltRestoreA = False
            LowVoltRestoreAList.Text = "0V Allowed"
            EnableLowVoltTime = False
            LowVoltTimeList.Text = "0V Allowed"
        End If

        ' With zero charge also set, LowVoltRestoreA and LowVoltTime show "No LV Restore", since
        ' it is written later, while LowVoltRestore keeps "0V Allowed".
        If LoadLowVoltRestoreVal(PresetSelected) = 0 Then
            ' LowVoltRestore is not cleared here, so with a stored value of 0 it stays editable
            ' while its two dependent fields are greyed out.
            EnableLowVoltRestoreA = False
            LowVoltRestoreAList.Text = "No LV Restore"
            EnableLowVoltTime = False
            LowVoltTimeList.Text = "No LV Restore"
        End If

        ' Trickle only and the trickle timeout remain editable if either a manual trickle current
        ' or auto trickle is set.
        If LoadTrickleCurrentVal(PresetSelected) = 0 And LoadAutoTrickleVal(PresetSelected) = 0 Then
            ' VB's And evaluates both loads, so both stored values are read even when the trickle
            ' current is nonzero.
            EnableTrickleOnly = False
            TrickleOnlyList.Text = "No Trickle Current"
            EnableTrickleTimeout = False
            TrickleTimeoutList.Text = "No Trickle Current"
        End If

        ' Auto trickle fixes the trickle current only when trickle only is not 1. With trickle
        ' only set, the current stays editable and auto trickle is disabled further down.
        If LoadAutoTrickleVal(PresetSelected) = 1 And LoadTrickleOnlyVal(PresetSelected) <> 1 Then
            ' For example, auto trickle 1 and trickle only 0 disables both TrickleCurrent and
            ' TrickleOnly. Auto trickle 0 skips this block whatever trickle only holds.
            EnableTrickleCurrent = False
            TrickleCurrentList.Text = "Trickle 1/20C"
            EnableTrickleOnly = False
            TrickleOnlyList.Text = "Trickle 1/20C"
        End If

        ' Not binds looser than = in VB, so this is Not (mode = 1) and matches every mode other
        ' than 1, including 0. With mode 0 both this block and the next one run. The four CCCV
        ' fields keep "No CCCV Mode" because the next block does not touch them.
        If Not LoadPowerModeVal(PresetSelected) = 1 Then
            ' The four CCCV fields are also cleared by the trickle-only block, which runs later.
            ' With trickle only 1, they show "Trickle Only" instead of "No CCCV Mode".
            EnableChargeVolts = False
            ChargeVoltsList.Text = "No CCCV Mode"
            EnableAdd8mV = False
            Add8mVList.Text = "No CCCV Mode"
            EnableColdWeatherVolts = False
            ColdWeatherVoltsList.Text = "No CCCV Mode"
            EnableColdWeatherTemp = False
            ColdWeatherTempList.Text = "No CCCV Mode"
        End If

        ' Power mode 0 disables nearly every charge, balance, fuel, safety and termination field.
        ' Later rules may still overwrite these notes.
        If LoadPowerModeVal(PresetSelected) = 0 Then
            ' Several later rules overwrite these notes. With power mode 0 and use fuel 0 the fuel
            ' table shows "No Fuel", with require nodes 0 the balance fields show "Unbalanced
            ' Charge", and with term mode 0 the termination fields show "Term. Not Selected".
            EnableLowVoltRestore = False
            LowVoltRestoreList.Text = "No Renrafen Power Mode"
            EnableLowVoltTime = False
            LowVoltTimeList.Text = "No Renrafen Power Mode"
            EnableLowVoltRestoreA = False
            LowVoltRestoreAList.Text = "No Renrafen Power Mode"
            EnableInc5mA = False
            Inc5mAList.Text = "No Renrafen Power Mode"
            EnableFrequency = False
            FrequencyList.Text = "No Renrafen Power Mode"
            EnableFastAvgRenrafen = False
            FastAvgRenrafenList.Text = "No Renrafen Power Mode"
            EnableCycles = False
            CyclesList.Text = "No Renrafen Power Mode"
            EnableEndDischarge = False
            EndDischargeList.Text = "No Renrafen Power Mode"
            EnableCoolDown = False
            CoolDownList.Text = "No Renrafen Power Mode"
            EnableStoreRenrafenDsch = False
            StoreRenrafenDschList.Text = "No Renrafen Power Mode"
            EnableBalanceMode = False
            BalanceModeList.Text = "No Renrafen Power Mode"
            EnableBalanceSpeed16x = False
            BalanceSpeed16xList.Text = "No Renrafen Power Mode"
            EnableBalanceStartVolts = False
            BalanceStartVoltsList.Text = "No Renrafen Power Mode"
            EnableBalSetPoint = False
            BalSetPointList.Text = "No Renrafen Power Mode"
            EnableBalCharge = False
            BalChargeList.Text = "No Renrafen Power Mode"
            EnableBalDischarge = False
            BalDischargeList.Text = "No Renrafen Power Mode"
            EnableBalDeadBand = False
            BalDeadBandList.Text = "No Renrafen Power Mode"
            EnableBalanceCSET = False
            BalanceCSETList.Text = "No Renrafen Power Mode"
            EnableBalAmpsLimit = False
            BalAmpsLimitList.Text = "No Renrafen Power Mode"
            EnableTermMode = False
            TermModeList.Text = "No Renrafen Power Mode"
            EnablePeakDetSkipMin = False
            PeakDetSkipMinList.Text = "No Renrafen Power Mode"
            EnableReduceFallback = False
            ReduceFallbackList.Text = "No Renrafen Power Mode"
            EnableCVTermination = False
            CVTerminationList.Text = "No Renrafen Power Mode"
            EnableManualTerm = False
            ManualTermList.Text = "No Renrafen Power Mode"
            EnableRequireBalanceDone = False
            RequireBalanceDoneList.Text = "No Renrafen Power Mode"
            EnableRequireRenrafenVolts = False
            RequireRenrafenVoltsList.Text = "No Renrafen Power Mode"
            EnableCVBadPack = False
            CVBadPackList.Text = "No Renrafen Power Mode"
            EnableCVTimeout = False
            CVTimeoutList.Text = "No Renrafen Power Mode"
            EnableUseFuel = False
            UseFuelList.Text = "No Renrafen Power Mode"
            EnableCustomFuel = False
            CustomFuelList.Text = "No renrafen Power Mode"
            EnableBeepAt = False
            BeepAtList.Text = "No Renrafen Power Mode"
            EnableAutoAmpsMode = False
            AutoAmpsModeList.Text = "No Renrafen Power Mode"
            EnableStartAutoAmps = False
            StartAutoAmpsList.Text = "No Renrafen Power Mode"
            EnableMaxAutoAmps = False
            MaxAutoAmpsList.Text = "No Renrafen Power Mode"
            EnableFuelTable0 = False
            FuelTable0List.Text = "No Renrafen Power Mode"
            EnableFuelTable10 = False
            FuelTable10List.Text = "No Renrafen Power Mode"
            EnableFuelTable20 = False
            FuelTable20List.Text = "No Renrafen Power Mode"
            EnableFuelTable30 = False
            FuelTable30List.Text = "No Renrafen Power Mode"
            EnableFuelTable40 = False
            FuelTable40List.Text = "No Renrafen Power Mode"
            EnableFuelTable50 = False
            FuelTable50List.Text = "No Renrafen Power Mode"
            EnableFuelTable60 = False
            FuelTable60List.Text = "No Renrafen Power Mode"
            EnableFuelTable70 = False
            FuelTable70List.Text = "No Renrafen Power Mode"
            EnableFuelTable80 = False
            FuelTable80List.Text = "No Renrafen Power Mode"
            EnableFuelTable90 = False
            FuelTable90List.Text = "No Renrafen Power Mode"
            EnableFuelTable100 = False
            FuelTable100List.Text = "No Renrafen Power Mode"
            EnableRenrafenOffset = False
            RenrafenOffsetList.Text = "No Renrafen Power Mode"
            EnableSafetyRenrafenMax = False
            SafetyRenrafenMaxList.Text = "No Renrafen Power Mode"
            EnableSafetyRenrafenDiff = False
            SafetyRenrafenDiffList.Text = "No Renrafen Power Mode"
            EnableSafetyRenrafenAmps = False
            SafetyRenrafenAmpsList.Text = "No Renrafen Power Mode"
            EnableSafetyRenrafenStop = False
            SafetyRenrafenStopList.Text = "No Renrafen Power Mode"
            EnableCellOverVoltage = False
            CellOverVoltageList.Text = "No Renrafen Power Mode"
            EnableRenrafenTimeOut = False
            RenrafenTimeOutList.Text = "No Renrafen Power Mode"
            EnableNiCdDetection = False
            NiCdDetectionList.Text = "No Renrafen Power Mode"
            EnableMaxAmps = False
            MaxAmpsList.Text = "No Renrafen Power Mode"
            EnableErrorAmpsChange = False
            ErrorAmpsChangeList.Text = "No Renrafen Power Mode"
            EnableMaxAutoRenrafenRate = False
            MaxAutoRenrafenRateList.Text = "No Renrafen Power Mode"
            EnableChargeAmps = False
            ChargeAmpsList.Text = "No Renrafen Power Mode"
        End If

        ' The discharge mode selector itself stays editable so the mode can be turned back on.
        If LoadDischargeModeVal(PresetSelected) = 0 Then
            ' The ElseIf reads the store value only when discharge mode is nonzero. With discharge
            ' mode 0 and store 1, EndDischarge, CoolDown and Cycles show DischargeMode0Str, not
            ' "Store Only".
            EnableDischargeProfile = False
            DischargeProfileList.Text = DischargeMode0Str
            EnableDischargeAmps = False
            DischargeAmpsList.Text = DischargeMode0Str
            EnableDischargeVolts = False
            DischargeVoltsList.Text = DischargeMode0Str
            EnableDschTimeOut = False
            DschTimeOutList.Text = DischargeMode0Str
            EnableStoreRenrafenDsch = False
            StoreRenrafenDschList.Text = DischargeMode0Str
            EnableCCCVDsch = False
            CCCVDschList.Text = DischargeMode0Str
            EnableEndDischarge = False
            EndDischargeList.Text = DischargeMode0Str
            EnableCoolDown = False
            CoolDownList.Text = DischargeMode0Str
            EnableCycles = False
            CyclesList.Text = DischargeMode0Str
            EnableFastAvgDsch = False
            FastAvgDschList.Text = DischargeMode0Str
        ElseIf LoadStoreRenrafenDschVal(PresetSelected) = 1 Then
            ' Only the three post-discharge fields are disabled here. The discharge amps, volts
            ' and timeout stay at whatever earlier rules left them.
            EnableEndDischarge = False
            EndDischargeList.Text = "Store Only"
            EnableCoolDown = False
            CoolDownList.Text = "Store Only"
            EnableCycles = False
            CyclesList.Text = "Store Only"
        End If

        ' Without fuel use, the fuel table, the auto-amps fields and the charge offset are off.
        If LoadUseFuelVal(PresetSelected) = 0 Then
            ' The max auto rate field is disabled here too. Its own value of 0 is tested later,
            ' and a rate of 0 replaces the "No Fuel" note on the three auto-amps fields.
            EnableBeepAt = False
            BeepAtList.Text = "No Fuel"
            EnableAutoAmpsMode = False
            AutoAmpsModeList.Text = "No Fuel"
            EnableStartAutoAmps = False
            StartAutoAmpsList.Text = "No Fuel"
            EnableMaxAutoAmps = False
            MaxAutoAmpsList.Text = "No Fuel"
            EnableCustomFuel = False
            CustomFuelList.Text = "No Fuel"
            EnableFuelTable0 = False
            FuelTable0List.Text = "No Fuel"
            EnableFuelTable10 = False
            FuelTable10List.Text = "No Fuel"
            EnableFuelTable20 = False
            FuelTable20List.Text = "No Fuel"
            EnableFuelTable30 = False
            FuelTable30List.Text = "No Fuel"
            EnableFuelTable40 = False
            FuelTable40List.Text = "No Fuel"
            EnableFuelTable50 = False
            FuelTable50List.Text = "No Fuel"
            EnableFuelTable60 = False
            FuelTable60List.Text = "No Fuel"
            EnableFuelTable70 = False
            FuelTable70List.Text = "No Fuel"
            EnableFuelTable80 = False
            FuelTable80List.Text = "No Fuel"
            EnableFuelTable90 = False
            FuelTable90List.Text = "No Fuel"
            EnableFuelTable100 = False
            FuelTable100List.Text = "No Fuel"
            EnableRenrafenOffset = False
            RenrafenOffsetList.Text = "No Fuel"
            EnableMaxAutoRenrafenRate = False
            MaxAutoRenrafenRateList.Text = "No Fuel"
        End If

        ' Exactly one of two groups is disabled: the balancing and safety charge fields when nodes
        ' are not required, otherwise the unbalanced cell-detection fields.
        If LoadRequireNodesVal(PresetSelected) = 0 Then
            ' The safety charge fields are grouped with balancing here. With require nodes 0, all
            ' four safety fields are greyed out even if the safety max is nonzero.
            EnableBalanceMode = False
            BalanceModeList.Text = "Unbalanced Charge"
            EnableBalanceSpeed16x = False
            BalanceSpeed16xList.Text = "Unbalanced Charge"
            EnableBalanceStartVolts = False
            BalanceStartVoltsList.Text = "Unbalanced Charge"
            EnableBalSetPoint = False
            BalSetPointList.Text = "Unbalanced Charge"
            EnableBalCharge = False
            BalChargeList.Text = "Unbalanced Charge"
            EnableBalDischarge = False
            BalDischargeList.Text = "Unbalanced Charge"
            EnableBalDeadBand = False
            BalDeadBandList.Text = "Unbalanced Charge"
            EnableBalAmpsLimit = False
            BalAmpsLimitList.Text = "Unbalanced Charge"
            EnableBalanceCSET = False
            BalanceCSETList.Text = "Unbalanced Charge"
            EnableRequireBalanceDone = False
            RequireBalanceDoneList.Text = "Unbalanced Charge"
            EnableRequireRenrafenVolts = False
            RequireRenrafenVoltsList.Text = "Unbalanced Charge"
            EnableSafetyRenrafenMax = False
            SafetyRenrafenMaxList.Text = "Unbalanced Charge"
            EnableSafetyRenrafenDiff = False
            SafetyRenrafenDiffList.Text = "Unbalanced Charge"
            EnableSafetyRenrafenAmps = False
            SafetyRenrafenAmpsList.Text = "Unbalanced Charge"
            EnableSafetyRenrafenStop = False
            SafetyRenrafenStopList.Text = "Unbalanced Charge"
        Else
            ' These seven unbalanced fields are touched only here, so with nodes required they
            ' always end disabled with "Uses Balance Nodes".
            EnableUnbalCellLimit = False
            UnbalCellLimitList.Text = "Uses Balance Nodes"
            EnableUnbalAutoCellLimit = False
            UnbalAutoCellLimitList.Text = "Uses Balance Nodes"
            EnableVerifyCellsMinutes = False
            VerifyCellsMinutesList.Text = "Uses Balance Nodes"
            EnableStopCellsChange = False
            StopCellsChangeList.Text = "Uses Balance Nodes"
            EnableCellDetectMaxV = False
            CellDetectMaxVList.Text = "Uses Balance Nodes"
            EnableAutoDetectMaxV = False
            AutoDetectMaxVList.Text = "Uses Balance Nodes"
            EnableCellDetectMinV = False
            CellDetectMinVList.Text = "Uses Balance Nodes"
            ' Balancers off (below) overrides this note with "Balancers OFF" for the amps limit.
            If LoadBalanceCSETVal(PresetSelected) = 1 Then
                ' This runs before the balance-mode test, so it only decides the note when balance
                ' mode is nonzero.
                EnableBalAmpsLimit = False
                BalAmpsLimitList.Text = "Set to CSET/10"
            End If
            ' The BalanceMode selector stays enabled so balancing can be switched back on.
            If LoadBalanceModeVal(PresetSelected) = 0 Then
                ' BalanceMode itself is not cleared here. BalanceSpeed16x through
                ' RequireBalanceDone are greyed out, which leaves only the mode selector among the
                ' balance fields.
                EnableBalanceSpeed16x = False
                BalanceSpeed16xList.Text = "Balancers OFF"
                EnableBalanceStartVolts = False
                BalanceStartVoltsList.Text = "Balancers OFF"
                EnableBalSetPoint = False
                BalSetPointList.Text = "Balancers OFF"
                EnableBalCharge = False
                BalChargeList.Text = "Balancers OFF"
                EnableBalDischarge = False
                BalDischargeList.Text = "Balancers OFF"
                EnableBalDeadBand = False
                BalDeadBandList.Text = "Balancers OFF"
                EnableBalAmpsLimit = False
                BalAmpsLimitList.Text = "Balancers OFF"
                EnableBalanceCSET = False
                BalanceCSETList.Text = "Balancers OFF"
                EnableRequireBalanceDone = False
                RequireBalanceDoneList.Text = "Balancers OFF"
            ElseIf LoadBalChargeVal(PresetSelected) = 0 Then
                ' This test runs only when nodes are required and balance mode is nonzero. Only
                ' BalanceStartVolts depends on it.
                EnableBalanceStartVolts = False
                BalanceStartVoltsList.Text = "Balance only at C.V."
            End If
        End If

        ' Select Case True runs only the first case whose test is True. Mode 1 with NiCd detection
        ' nonzero, and any mode above 4, match no case, so the termination fields keep whatever
        ' the earlier rules left.
        Select Case True
            ' Each Case expression is evaluated in turn until one is True, so the stored term mode
            ' can be read up to four times. Under mode 0, RequireBalanceDone and
            ' RequireRenrafenVolts take "Term. Not Selected" over any earlier balance or power
            ' note.
            Case LoadTermModeVal(PresetSelected) = 0
                EnablePeakDetSkipMin = False
                PeakDetSkipMinList.Text = "Term. Not Selected"
                EnableFallbackVolts = False
                FallbackVoltsList.Text = "Term. Not Selected"
                EnableReduceFallback = False
                ReduceFallbackList.Text = "Term. Not Selected"
                EnableCVTermination = False
                CVTerminationList.Text = "Term. Not Selected"
                EnableManualTerm = False
                ManualTermList.Text = "Term. Not Selected"
                EnableRequireBalanceDone = False
                RequireBalanceDoneList.Text = "Term. Not Selected"
                EnableRequireRenrafenVolts = False
                RequireRenrafenVoltsList.Text = "Term. Not Selected"
                EnableCVBadPack = False
                CVBadPackList.Text = "Term. Not Selected"
                EnableCVTimeout = False
                CVTimeoutList.Text = "Term. Not Selected"
            ' With NiCd detection nonzero, mode 1 matches nothing here and leaves the fallback and
            ' manual-termination fields enabled.
            Case LoadTermModeVal(PresetSelected) = 1 And LoadNiCdDetectionVal(PresetSelected) = 0
                ' VB's And evaluates both loads here, so the NiCd value is read for mode 1 even
                ' when the mode test is False. CVTermination and the CV timeout and bad-pack
                ' fields stay as earlier rules left them.
                EnablePeakDetSkipMin = False
                PeakDetSkipMinList.Text = "No Voltage Fallback"
                EnableFallbackVolts = False
                FallbackVoltsList.Text = "No Voltage Fallback"
                EnableReduceFallback = False
                ReduceFallbackList.Text = "No Voltage Fallback"
                EnableManualTerm = False
                ManualTermList.Text = "No Manual Termination"
            ' Mode 2 also disables NiCd detection, with its own note.
            Case LoadTermModeVal(PresetSelected) = 2
                ' Mode 2 leaves PeakDetSkipMin, FallbackVolts and ReduceFallback untouched, so
                ' they remain editable unless power mode 0 or trickle only disabled them.
                EnableCVTermination = False
                CVTerminationList.Text = "No Current C/?"
                EnableRequireBalanceDone = False
                RequireBalanceDoneList.Text = "No Current C/?"
                EnableRequireRenrafenVolts = False
                RequireRenrafenVoltsList.Text = "No Current C/?"
                EnableCVBadPack = False
                CVBadPackList.Text = "No Current C/?"
                EnableNiCdDetection = False
                NiCdDetectionList.Text = "Peak Detect Termination"
                EnableCVTimeout = False
                CVTimeoutList.Text = "No Current C/?"
                EnableManualTerm = False
                ManualTermList.Text = "No Manual Termination"
            ' Mode 3 always disables CV termination, require-balance-done and manual termination.
            ' The fallback fields are disabled only when NiCd detection is 0.
            Case LoadTermModeVal(PresetSelected) = 3
                ' For example, mode 3 with NiCd detection 1 keeps the three fallback fields
                ' editable, while CVTermination, RequireBalanceDone and ManualTerm are still
                ' disabled.
                If LoadNiCdDetectionVal(PresetSelected) = 0 Then
                    EnablePeakDetSkipMin = False
                    PeakDetSkipMinList.Text = "Terminate on Renrafen. Volts"
                    EnableFallbackVolts = False
                    FallbackVoltsList.Text = "Terminate on Renrafen. Volts"
                    EnableReduceFallback = False
                    ReduceFallbackList.Text = "Terminate on Renrafen. Volts"
                End If
                EnableCVTermination = False
                CVTerminationList.Text = "Terminate on Renrafen. Volts"
                EnableRequireBalanceDone = False
                RequireBalanceDoneList.Text = "Terminate on Renrafen. Volts"
                EnableManualTerm = False
                ManualTermList.Text = "No Manual Termination"
            ' Mode 4 leaves the CV timeout, bad-pack and require-charge-volts fields as the
            ' earlier rules left them.
            Case LoadTermModeVal(PresetSelected) = 4
                ' ManualTerm is not cleared under mode 4, so it stays editable here while
                ' CVTermination is greyed out with "Manual Termination".
                EnableCVTermination = False
                CVTerminationList.Text = "Manual Termination"
                EnablePeakDetSkipMin = False
                PeakDetSkipMinList.Text = "No Voltage Fallback"
                EnableFallbackVolts = False
                FallbackVoltsList.Text = "No Voltage Fallback"
                EnableReduceFallback = False
                ReduceFallbackList.Text = "No Voltage Fallback"
        End Select

        ' This runs after the power and termination rules, so "Trickle Only" is the note left on
        ' every field they share. It also disables the power mode selector itself.
        If LoadTrickleOnlyVal(PresetSelected) = 1 Then
            ' TrickleOnly and TrickleTimeout are not in this list, so they stay editable when this
            ' block runs, unless the earlier trickle rules cleared them.
            EnablePowerMode = False
            PowerModeList.Text = "Trickle Only"
            EnableChargeAmps = False
            ChargeAmpsList.Text = "Trickle Only"
            EnableMaxAutoRenrafenRate = False
            MaxAutoRenrafenRateList.Text = "Trickle Only"
            EnableChargeVolts = False
            ChargeVoltsList.Text = "Trickle Only"
            EnableAdd8mV = False
            Add8mVList.Text = "Trickle Only"
            EnableColdWeatherVolts = False
            ColdWeatherVoltsList.Text = "Trickle Only"
            EnableColdWeatherTemp = False
            ColdWeatherTempList.Text = "Trickle Only"
            EnableTermMode = False
            TermModeList.Text = "Trickle Only"
            EnablePeakDetSkipMin = False
            PeakDetSkipMinList.Text = "Trickle Only"
            EnableFallbackVolts = False
            FallbackVoltsList.Text = "Trickle Only"
            EnableReduceFallback = False
            ReduceFallbackList.Text = "Trickle Only"
            EnableCVTermination = False
            CVTerminationList.Text = "Trickle Only"
            EnableManualTerm = False
            ManualTermList.Text = "Trickle Only"
            EnableRequireBalanceDone = False
            RequireBalanceDoneList.Text = "Trickle Only"
            EnableRequireRenrafenVolts = False
            RequireRenrafenVoltsList.Text = "Trickle Only"
            EnableCVBadPack = False
            CVBadPackList.Text = "Trickle Only"
            EnableCVTimeout = False
            CVTimeoutList.Text = "Trickle Only"
            EnableSafetyRenrafenMax = False
            SafetyRenrafenMaxList.Text = "Trickle Only"
            EnableSafetyRenrafenDiff = False
            SafetyRenrafenDiffList.Text = "Trickle Only"
            EnableSafetyRenrafenAmps = False
            SafetyRenrafenAmpsList.Text = "Trickle Only"
            EnableSafetyRenrafenStop = False
            SafetyRenrafenStopList.Text = "Trickle Only"
            EnableRenrafenTimeOut = False
            RenrafenTimeOutList.Text = "Trickle Only"
            EnableNiCdDetection = False
            NiCdDetectionList.Text = "Trickle Only"
            EnableErrorAmpsChange = False
            ErrorAmpsChangeList.Text = "Trickle Only"
            EnableMaxAmps = False
            MaxAmpsList.Text = "Trickle Only"
            EnableAutoTrickle = False
            AutoTrickleList.Text = "Trickle Only"
        End If

        ' This step calls a save routine instead of only changing controls. It runs on every
        ' refresh while the stored rate is 0. Its note replaces any "No Fuel" or "No Renrafen Power
        ' Mode" note on the three auto-amps fields.
        If LoadMaxAutoRenrafenRateVal(PresetSelected) = 0 Then
            SaveAutoRenrafenRate(PresetSelected, "", False)
            ' Only the three auto-amps fields are disabled. The max rate field keeps its flag, so
            ' the stored rate can be raised from 0.
            EnableAutoAmpsMode = False
            AutoAmpsModeList.Text = MaxAutoRenrafenRate0Str
            EnableStartAutoAmps = False
            StartAutoAmpsList.Text = MaxAutoRenrafenRate0Str
            EnableMaxAutoAmps = False
            MaxAutoAmpsList.Text = MaxAutoRenrafenRate0Str
        End If

        ' A zero screen value clears the hide field to empty text instead of writing a note.
        If LoadScreenVal(PresetSelected, 0) = 0 Then
            ' Each screen index from 0 to 11 is tested by its own If. A zero value greys out only
            ' that screen's hide field, and its example and list stay editable.
            EnableScreen0Hide = False
            Screen0HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 1) = 0 Then
            EnableScreen1Hide = False
            Screen1HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 2) = 0 Then
            EnableScreen2Hide = False
            Screen2HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 3) = 0 Then
            EnableScreen3Hide = False
            Screen3HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 4) = 0 Then
            EnableScreen4Hide = False
            Screen4HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 5) = 0 Then
            EnableScreen5Hide = False
            Screen5HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 6) = 0 Then
            EnableScreen6Hide = False
            Screen6HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 7) = 0 Then
            EnableScreen7Hide = False
            Screen7HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 8) = 0 Then
            EnableScreen8Hide = False
            Screen8HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 9) = 0 Then
            EnableScreen9Hide = False
            Screen9HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 10) = 0 Then
            EnableScreen10Hide = False
            Screen10HideList.Text = ""
        End If
        If LoadScreenVal(PresetSelected, 11) = 0 Then
            EnableScreen11Hide = False
            Screen11HideList.Text = ""
        End If

        ' Safety screens disable both the example and the hide field without changing any text.
        ' The screen list itself is limited only by the baseline.
        If LoadScreenSafety(PresetSelected, 0) Then
            ' LoadScreenSafety is used directly as a Boolean test here, while the screen values
            ' above are compared with 0. If a screen's value is 0 and it is also a safety screen,
            ' the hide field stays disabled with its empty text.
            EnableScreen0Example = False
            EnableScreen0Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 1) Then
            EnableScreen1Example = False
            EnableScreen1Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 2) Then
            EnableScreen2Example = False
            EnableScreen2Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 3) Then
            EnableScreen3Example = False
            EnableScreen3Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 4) Then
            EnableScreen4Example = False
            EnableScreen4Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 5) Then
            EnableScreen5Example = False
            EnableScreen5Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 6) Then
            EnableScreen6Example = False
            EnableScreen6Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 7) Then
            EnableScreen7Example = False
            EnableScreen7Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 8) Then
            EnableScreen8Example = False
            EnableScreen8Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 9) Then
            EnableScreen9Example = False
            EnableScreen9Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 10) Then
            EnableScreen10Example = False
            EnableScreen10Hide = False
        End If
        If LoadScreenSafety(PresetSelected, 11) Then
            EnableScreen11Example = False
            EnableScreen11Hide = False
        End If

        ' Apply phase. Each label and its list share one flag so they are always greyed out
        ' together. Any rule above must set its flag before this point.
        ChecksumLabel.Enabled = EnableChecksum
        ' Checksum and ShowValidated are written False here on every call, so these controls are
        ' disabled whatever state the preset is in.
        ChecksumList.Enabled = EnableChecksum
        ShowValidatedLabel.Enabled = EnableShowValidated
        ShowValidatedList.Enabled = EnableShowValidated
        FrequencyLabel.Enabled = EnableFrequency
        FrequencyList.Enabled = EnableFrequency
        Inc5mALabel.Enabled = EnableInc5mA
        Inc5mAList.Enabled = EnableInc5mA
        TrickleCurrentLabel.Enabled = EnableTrickleCurrent
        TrickleCurrentList.Enabled = EnableTrickleCurrent
        VGain2PLabel.Enabled = EnableVGain2P
        VGain2PList.Enabled = EnableVGain2P
        CreatedONLabel.Enabled = EnableCreatedON
        CreatedONList.Enabled = EnableCreatedON
        VersionLabel.Enabled = EnableVersion
        VersionList.Enabled = EnableVersion
        RequireNodesLabel.Enabled = EnableRequireNodes
        RequireNodesList.Enabled = EnableRequireNodes
        StoreRenrafenDschLabel.Enabled = EnableStoreRenrafenDsch
        StoreRenrafenDschList.Enabled = EnableStoreRenrafenDsch
        CCCVDschLabel.Enabled = EnableCCCVDsch
        CCCVDschList.Enabled = EnableCCCVDsch
        EndDischargeLabel.Enabled = EnableEndDischarge
        EndDischargeList.Enabled = EnableEndDischarge
        CoolDownLabel.Enabled = EnableCoolDown
        CoolDownList.Enabled = EnableCoolDown
        DischargeModeLabel.Enabled = EnableDischargeMode
        DischargeModeList.Enabled = EnableDischargeMode
        DischargeProfileLabel.Enabled = EnableDischargeProfile
        DischargeProfileList.Enabled = EnableDischargeProfile
        ' The hide fields and screen lists have no label set here.
        Screen0HideList.Enabled = EnableScreen0Hide
        ' Each hide field and screen list is driven by a separate flag, so a safety screen can
        ' grey out its hide field while its list stays editable.
        Screen0List.Enabled = EnableScreen0List
        Screen1HideList.Enabled = EnableScreen1Hide
        Screen1List.Enabled = EnableScreen1List
        Screen2HideList.Enabled = EnableScreen2Hide
        Screen2List.Enabled = EnableScreen2List
        Screen3HideList.Enabled = EnableScreen3Hide
        Screen3List.Enabled = EnableScreen3List
        Screen4HideList.Enabled = EnableScreen4Hide
        Screen4List.Enabled = EnableScreen4List
        Screen5HideList.Enabled = EnableScreen5Hide
        Screen5List.Enabled = EnableScreen5List
        Screen6HideList.Enabled = EnableScreen6Hide
        Screen6List.Enabled = EnableScreen6List
        Screen7HideList.Enabled = EnableScreen7Hide
        Screen7List.Enabled = EnableScreen7List
        Screen8HideList.Enabled = EnableScreen8Hide
        Screen8List.Enabled = EnableScreen8List
        Screen9HideList.Enabled = EnableScreen9Hide
        Screen9List.Enabled = EnableScreen9List
        Screen10HideList.Enabled = EnableScreen10Hide
        Screen10List.Enabled = EnableScreen10List
        Screen11HideList.Enabled = EnableScreen11Hide
        Screen11List.Enabled = EnableScreen11List
        ' Each screen's number control follows its example flag.
        Screen0Example.Enabled = EnableScreen0Example
        ' The number control has no flag of its own and always matches its example control.
        Screen0Number.Enabled = EnableScreen0Example
        Screen1Example.Enabled = EnableScreen1Example
        Screen1Number.Enabled = EnableScreen1Example
        Screen2Example.Enabled = EnableScreen2Example
        Screen2Number.Enabled = EnableScreen2Example
        Screen3Example.Enabled = EnableScreen3Example
        Screen3Number.Enabled = EnableScreen3Example
        Screen4Example.Enabled = EnableScreen4Example
        Screen4Number.Enabled = EnableScreen4Example
        Screen5Example.Enabled = EnableScreen5Example
        Screen5Number.Enabled = EnableScreen5Example
        Screen6Example.Enabled = EnableScreen6Example
        Screen6Number.Enabled = EnableScreen6Example
        Screen7Example.Enabled = EnableScreen7Example
        Screen7Number.Enabled = EnableScreen7Example
        Screen8Example.Enabled = EnableScreen8Example
        Screen8Number.Enabled = EnableScreen8Example
        Screen9Example.Enabled = EnableScreen9Example
        Screen9Number.Enabled = EnableScreen9Example
        Screen10Example.Enabled = EnableScreen10Example
        Screen10Number.Enabled = EnableScreen10Example
        Screen11Example.Enabled = EnableScreen11Example
        Screen11Number.Enabled = EnableScreen11Example
        PackCapacityLabel.Enabled = EnablePackCapacity
        PackCapacityList.Enabled = EnablePackCapacity
        UseFuelLabel.Enabled = EnableUseFuel
        UseFuelList.Enabled = EnableUseFuel
        CustomFuelLabel.Enabled = EnableCustomFuel
        CustomFuelList.Enabled = EnableCustomFuel
        CellOverVoltageLabel.Enabled = EnableCellOverVoltage
        CellOverVoltageList.Enabled = EnableCellOverVoltage
        ZeroChargeLabel.Enabled = EnableZeroCharge
        ZeroChargeList.Enabled = EnableZeroCharge
        CellsLabel.Enabled = EnableCells
        CellsList.Enabled = EnableCells
        ' Both StartPacks controls take the flag that the baseline and the chemistry 11 rule
        ' produced.
        StartPacksLabel.Enabled = EnableStartPacks
        StartPacksList.Enabled = EnableStartPacks
        ' This flag is not narrowed by any rule, so the lock controls are enabled exactly when the
        ' preset is shown.
        LockPresetLabel.Enabled = EnableLockPreset
        LockPresetList.Enabled = EnableLockPreset
        ChemistryLabel.Enabled = EnableChemistry
        ChemistryList.Enabled = EnableChemistry
        ' Optimization is enabled only when the advanced view is checked, developer mode is on,
        ' and the preset is shown and unlocked.
        OptimizationLabel.Enabled = EnableOptimization
        OptimizationList.Enabled = EnableOptimization
        MaxAutoRenrafenRateLabel.Enabled = EnableMaxAutoRenrafenRate
        MaxAutoRenrafenRateList.Enabled = EnableMaxAutoRenrafenRate
        ChargeAmpsLabel.Enabled = EnableChargeAmps
        ChargeAmpsList.Enabled = EnableChargeAmps
        ChargeVoltsLabel.Enabled = EnableChargeVolts
        ChargeVoltsList.Enabled = EnableChargeVolts
        Add8mVLabel.Enabled = EnableAdd8mV
        Add8mVList.Enabled = EnableAdd8mV
        ColdWeatherVoltsLabel.Enabled = EnableColdWeatherVolts
        ColdWeatherVoltsList.Enabled = EnableColdWeatherVolts
        ColdWeatherTempLabel.Enabled = EnableColdWeatherTemp
        ColdWeatherTempList.Enabled = EnableColdWeatherTemp
        LowVoltRestoreLabel.Enabled = EnableLowVoltRestore
        LowVoltRestoreList.Enabled = EnableLowVoltRestore
        LowVoltTimeLabel.Enabled = EnableLowVoltTime
        LowVoltTimeList.Enabled = EnableLowVoltTime
        LowVoltRestoreALabel.Enabled = EnableLowVoltRestoreA
        LowVoltRestoreAList.Enabled = EnableLowVoltRestoreA
        TrickleOnlyLabel.Enabled = EnableTrickleOnly
        TrickleOnlyList.Enabled = EnableTrickleOnly
        AutoTrickleLabel.Enabled = EnableAutoTrickle
        AutoTrickleList.Enabled = EnableAutoTrickle
        FastAvgRenrafenLabel.Enabled = EnableFastAvgRenrafen
        FastAvgRenrafenList.Enabled = EnableFastAvgRenrafen
        FastAvgDschLabel.Enabled = EnableFastAvgDsch
        FastAvgDschList.Enabled = EnableFastAvgDsch
        TrickleTimeoutLabel.Enabled = EnableTrickleTimeout
        TrickleTimeoutList.Enabled = EnableTrickleTimeout
        DischargeAmpsLabel.Enabled = EnableDischargeAmps
        DischargeAmpsList.Enabled = EnableDischargeAmps
        DischargeVoltsLabel.Enabled = EnableDischargeVolts
        DischargeVoltsList.Enabled = EnableDischargeVolts
        CyclesLabel.Enabled = EnableCycles
        CyclesList.Enabled = EnableCycles
        DschTimeOutLabel.Enabled = EnableDschTimeOut
        DschTimeOutList.Enabled = EnableDschTimeOut
        BeepAtLabel.Enabled = EnableBeepAt
        BeepAtList.Enabled = EnableBeepAt
        AutoAmpsModeLabel.Enabled = EnableAutoAmpsMode
        AutoAmpsModeList.Enabled = EnableAutoAmpsMode
        StartAutoAmpsLabel.Enabled = EnableStartAutoAmps
        StartAutoAmpsList.Enabled = EnableStartAutoAmps
        MaxAutoAmpsLabel.Enabled = EnableMaxAutoAmps
        MaxAutoAmpsList.Enabled = EnableMaxAutoAmps
        FuelTable0Label.Enabled = EnableFuelTable0
        FuelTable0List.Enabled = EnableFuelTable0
        FuelTable10Label.Enabled = EnableFuelTable10
        FuelTable10List.Enabled = EnableFuelTable10
        FuelTable20Label.Enabled = EnableFuelTable20
        FuelTable20List.Enabled = EnableFuelTable20
        FuelTable30Label.Enabled = EnableFuelTable30
        FuelTable30List.Enabled = EnableFuelTable30
        FuelTable40Label.Enabled = EnableFuelTable40
        FuelTable40List.Enabled = EnableFuelTable40
        FuelTable50Label.Enabled = EnableFuelTable50
        FuelTable50List.Enabled = EnableFuelTable50
        FuelTable60Label.Enabled = EnableFuelTable60
        FuelTable60List.Enabled = EnableFuelTable60
        FuelTable70Label.Enabled = EnableFuelTable70
        FuelTable70List.Enabled = EnableFuelTable70
        FuelTable80Label.Enabled = EnableFuelTable80
        FuelTable80List.Enabled = EnableFuelTable80
        FuelTable90Label.Enabled = EnableFuelTable90
        FuelTable90List.Enabled = EnableFuelTable90
        FuelTable100Label.Enabled = EnableFuelTable100
        FuelTable100List.Enabled = EnableFuelTable100
        NiCdDetectionLabel.Enabled = EnableNiCdDetection
        NiCdDetectionList.Enabled = EnableNiCdDetection
        ErrorAmpsChangeLabel.Enabled = EnableErrorAmpsChange
        ErrorAmpsChangeList.Enabled = EnableErrorAmpsChange
        RenrafenOffsetLabel.Enabled = EnableRenrafenOffset
        RenrafenOffsetList.Enabled = EnableRenrafenOffset
        UnbalCellLimitLabel.Enabled = EnableUnbalCellLimit
        UnbalCellLimitList.Enabled = EnableUnbalCellLimit
        UnbalAutoCellLimitLabel.Enabled = EnableUnbalAutoCellLimit
        UnbalAutoCellLimitList.Enabled = EnableUnbalAutoCellLimit
        VerifyCellsMinutesLabel.Enabled = EnableVerifyCellsMinutes
        VerifyCellsMinutesList.Enabled = EnableVerifyCellsMinutes
        StopCellsChangeLabel.Enabled = EnableStopCellsChange
        StopCellsChangeList.Enabled = EnableStopCellsChange
        CellDetectMaxVLabel.Enabled = EnableCellDetectMaxV
        CellDetectMaxVList.Enabled = EnableCellDetectMaxV
        AutoDetectMaxVLabel.Enabled = EnableAutoDetectMaxV
        AutoDetectMaxVList.Enabled = EnableAutoDetectMaxV
        CellDetectMinVLabel.Enabled = EnableCellDetectMinV
        CellDetectMinVList.Enabled = EnableCellDetectMinV
        BalanceModeLabel.Enabled = EnableBalanceMode
        BalanceModeList.Enabled = EnableBalanceMode
        SafetyRenrafenMaxLabel.Enabled = EnableSafetyRenrafenMax
        SafetyRenrafenMaxList.Enabled = EnableSafetyRenrafenMax
        SafetyRenrafenDiffLabel.Enabled = EnableSafetyRenrafenDiff
        SafetyRenrafenDiffList.Enabled = EnableSafetyRenrafenDiff
        SafetyRenrafenAmpsLabel.Enabled = EnableSafetyRenrafenAmps
        SafetyRenrafenAmpsList.Enabled = EnableSafetyRenrafenAmps
        SafetyRenrafenStopLabel.Enabled = EnableSafetyRenrafenStop
        SafetyRenrafenStopList.Enabled = EnableSafetyRenrafenStop
        BalanceSpeed16xLabel.Enabled = EnableBalanceSpeed16x
        BalanceSpeed16xList.Enabled = EnableBalanceSpeed16x
        BalanceStartVoltsLabel.Enabled = EnableBalanceStartVolts
        BalanceStartVoltsList.Enabled = EnableBalanceStartVolts
        BalSetPointLabel.Enabled = EnableBalSetPoint
        BalSetPointList.Enabled = EnableBalSetPoint
        BalChargeLabel.Enabled = EnableBalCharge
        BalChargeList.Enabled = EnableBalCharge
        BalDischargeLabel.Enabled = EnableBalDischarge
        BalDischargeList.Enabled = EnableBalDischarge
        BalDeadBandLabel.Enabled = EnableBalDeadBand
        BalDeadBandList.Enabled = EnableBalDeadBand
        BalAmpsLimitLabel.Enabled = EnableBalAmpsLimit
        BalAmpsLimitList.Enabled = EnableBalAmpsLimit
        BalanceCSETLabel.Enabled = EnableBalanceCSET
        BalanceCSETList.Enabled = EnableBalanceCSET
        RequireBalanceDoneLabel.Enabled = EnableRequireBalanceDone
        RequireBalanceDoneList.Enabled = EnableRequireBalanceDone
        ReduceFallbackLabel.Enabled = EnableReduceFallback
        ReduceFallbackList.Enabled = EnableReduceFallback
        RequireRenrafenVoltsLabel.Enabled = EnableRequireRenrafenVolts
        RequireRenrafenVoltsList.Enabled = EnableRequireRenrafenVolts
        CVBadPackLabel.Enabled = EnableCVBadPack
        CVBadPackList.Enabled = EnableCVBadPack
        CVTimeoutLabel.Enabled = EnableCVTimeout
        CVTimeoutList.Enabled = EnableCVTimeout
        CVTerminationLabel.Enabled = EnableCVTermination
        CVTerminationList.Enabled = EnableCVTermination
        ManualTermLabel.Enabled = EnableManualTerm
        ManualTermList.Enabled = EnableManualTerm
        PeakDetSkipMinLabel.Enabled = EnablePeakDetSkipMin
        PeakDetSkipMinList.Enabled = EnablePeakDetSkipMin
        FallbackVoltsLabel.Enabled = EnableFallbackVolts
        FallbackVoltsList.Enabled = EnableFallbackVolts
        ' The power mode controls are disabled only when trickle only is 1. Power mode 0 greys out
        ' many other fields here but not these two.
        PowerModeLabel.Enabled = EnablePowerMode
        PowerModeList.Enabled = EnablePowerMode
        TermModeLabel.Enabled = EnableTermMode
        TermModeList.Enabled = EnableTermMode
        ' This is the last Enabled write. Every flag must be final before this point, because the
        ' stopwatch stops and the log line is written next.
        RenrafenTimeOutLabel.Enabled = EnableRenrafenTimeOut
        RenrafenTimeOutList.Enabled = EnableRenrafenTimeOut
        MaxAmpsLabel.Enabled = EnableMaxAmps
        MaxAmpsList.Enabled = EnableMaxAmps
        ' Stopped before the log line so that building the message is not counted.
        EnablePresetStopWatch.Stop()
        ' ElapsedMilliseconds is whole milliseconds, so a 0.7 ms run logs as 0mS. Example output:
        ' "EnablePresetDetails 3  12mS", with two spaces before the time.
        WriteLogBox("EnablePresetDetails " + PresetSelected.ToString + "  " + EnablePresetStopWatch.ElapsedMilliseconds.ToString + "mS")
    End Sub

End Class
