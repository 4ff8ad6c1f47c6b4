' Keeps the form's setting lists filled with current choices, and writes two of them back when the
' user picks a value. Every GotFocus handler here empties its list and refills it from a matching
' Load...Range function. The choices are therefore rebuilt each time a list receives focus, not
' once at startup. Fourteen of those functions take the shared PresetSelected field, so those
' lists can follow the preset in use at that moment. The two SelectionChangeCommitted handlers,
' for CoolDownList and CyclesList, pass the picked entry's text to a save routine and then call
' ChangePreset with PresetSelected and True. The expected sequence is focus, refill, pick, save,
' then ChangePreset.
Option Explicit On
Option Compare Binary
Imports System.IO.Ports
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handling SelectionChangeCommitted rather than SelectedIndexChanged means only a pick the
    ''' user commits triggers a save. Selection changes made from code do not, including the reset
    ''' caused by Items.Clear in CoolDownList_GotFocus.
    ''' </summary>
    Private Sub CoolDownList_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles CoolDownList.SelectionChangeCommitted
        ' The entry's text is what gets stored; for example, an entry whose text is "5" reaches
        ' SaveCoolDown as the string "5". The handler relies on an entry being selected, because
        ' calling ToString on a Nothing SelectedItem throws a NullReferenceException.
        SaveCoolDown(CoolDownList.SelectedItem.ToString)
        ' This call comes only after the save has returned, so ChangePreset runs with the new
        ' value already handed off. It receives the same PresetSelected value the form already
        ' holds, not a different preset.
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Mirrors CoolDownList_SelectionChangeCommitted: save first, then ChangePreset. It fires only
    ''' for a user-committed pick, not when CyclesList_GotFocus clears and refills the items.
    ''' </summary>
    Private Sub CyclesList_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles CyclesList.SelectionChangeCommitted
        ' The text of the committed entry is passed as shown in the list, with False as the second
        ' argument; no parsing or range check happens before the save.
        SaveCycles(CyclesList.SelectedItem.ToString, False)
        ' Kept after SaveCycles so the preset call cannot run before the new cycles value has been
        ' handed to the save routine.
        ChangePreset(PresetSelected, True)
    End Sub

    ''' <summary>
    ''' Clearing before AddRange keeps repeated focus events from stacking a second copy of the
    ''' range under the first. In WinForms, GotFocus also fires when the form is reactivated with
    ''' this control focused, so that also triggers a rebuild.
    ''' </summary>
    Private Sub ChargeAmpsList_GotFocus(sender As Object, e As System.EventArgs) Handles ChargeAmpsList.GotFocus
        ChargeAmpsList.Items.Clear()
        ' PresetSelected is read at the moment of focus. If the preset changes while this list is
        ' not focused, these handlers leave the older choices in place until the list next
        ' receives focus.
        ChargeAmpsList.Items.AddRange(LoadChargeAmpsRange(PresetSelected))
    End Sub
    Private Sub PowerModeList_GotFocus(sender As Object, e As System.EventArgs) Handles PowerModeList.GotFocus
        PowerModeList.Items.Clear()
        ' Takes no preset argument, so every refill yields the range LoadPowerModeRange produces
        ' on its own, whichever preset is active.
        PowerModeList.Items.AddRange(LoadPowerModeRange())
    End Sub
    Private Sub OptimizationList_GotFocus(sender As Object, e As System.EventArgs) Handles OptimizationList.GotFocus
        OptimizationList.Items.Clear()
        ' Refilled on every focus even though no preset is passed. An array that is Nothing would
        ' make AddRange throw an ArgumentNullException, while an empty array leaves the list with
        ' no choices.
        OptimizationList.Items.AddRange(LoadOptimizationRange())
    End Sub
    Private Sub CVTerminationList_GotFocus(sender As Object, e As System.EventArgs) Handles CVTerminationList.GotFocus
        CVTerminationList.Items.Clear()
        ' Same clear-then-add pattern as its neighbours. The handler passes no argument, so any
        ' variation in the choices must come from inside LoadCVTerminationRange.
        CVTerminationList.Items.AddRange(LoadCVTerminationRange())
    End Sub
    Private Sub ManualTermList_GotFocus(sender As Object, e As System.EventArgs) Handles ManualTermList.GotFocus
        ManualTermList.Items.Clear()
        ' One of the preset-dependent lists: LoadManualTermRange is given PresetSelected, so its
        ' choices can differ between presets.
        ManualTermList.Items.AddRange(LoadManualTermRange(PresetSelected))
    End Sub
    Private Sub DischargeAmpsList_GotFocus(sender As Object, e As System.EventArgs) Handles DischargeAmpsList.GotFocus
        DischargeAmpsList.Items.Clear()
        ' Preset-dependent like ChargeAmpsList; the range is computed against PresetSelected at
        ' focus time.
        DischargeAmpsList.Items.AddRange(LoadDischargeAmpsRange(PresetSelected))
    End Sub
    ''' <summary>
    ''' The SafetyRenrafen lists split two ways: Max, Diff and Stop call their Load functions with
    ''' no argument, while SafetyRenrafenAmpsList passes PresetSelected.
    ''' </summary>
    Private Sub SafetyRenrafenMaxList_GotFocus(sender As Object, e As System.EventArgs) Handles SafetyRenrafenMaxList.GotFocus
        SafetyRenrafenMaxList.Items.Clear()
        SafetyRenrafenMaxList.Items.AddRange(LoadSafetyRenrafenMaxRange())
    End Sub
    ''' <summary>
    ''' No preset argument, matching SafetyRenrafenMaxList rather than SafetyRenrafenAmpsList.
    ''' </summary>
    Private Sub SafetyRenrafenDiffList_GotFocus(sender As Object, e As System.EventArgs) Handles SafetyRenrafenDiffList.GotFocus
        SafetyRenrafenDiffList.Items.Clear()
        SafetyRenrafenDiffList.Items.AddRange(LoadSafetyRenrafenDiffRange())
    End Sub
    ''' <summary>
    ''' Refilled from LoadTermModeRange with no argument; the items added are whatever objects that
    ''' array holds, shown through their ToString text.
    ''' </summary>
    Private Sub TermModeList_GotFocus(sender As Object, e As System.EventArgs) Handles TermModeList.GotFocus
        TermModeList.Items.Clear()
        TermModeList.Items.AddRange(LoadTermModeRange())
    End Sub
    Private Sub CellsList_GotFocus(sender As Object, e As System.EventArgs) Handles CellsList.GotFocus
        CellsList.Items.Clear()
        ' Preset-dependent; LoadCellsRange receives PresetSelected, so the cell-count choices are
        ' rebuilt against whichever preset is current when the list gains focus.
        CellsList.Items.AddRange(LoadCellsRange(PresetSelected))
    End Sub
    Private Sub StartPacksList_GotFocus(sender As Object, e As System.EventArgs) Handles StartPacksList.GotFocus
        StartPacksList.Items.Clear()
        ' Also driven by PresetSelected, so StartPacksList and CellsList are both rebuilt from the
        ' same preset value each time either one is focused.
        StartPacksList.Items.AddRange(LoadStartPacksRange(PresetSelected))
    End Sub
    Private Sub DischargeVoltsList_GotFocus(sender As Object, e As System.EventArgs) Handles DischargeVoltsList.GotFocus
        DischargeVoltsList.Items.Clear()
        ' DischargeVoltsList and ChargeVoltsList both pass PresetSelected, so both volt lists
        ' track the current preset on their next focus.
        DischargeVoltsList.Items.AddRange(LoadDischargeVoltsRange(PresetSelected))
    End Sub
    Private Sub ChargeVoltsList_GotFocus(sender As Object, e As System.EventArgs) Handles ChargeVoltsList.GotFocus
        ChargeVoltsList.Items.Clear()
        ' Preset-dependent; same timing rule as DischargeVoltsList, where the range reflects
        ' PresetSelected only as of this focus event.
        ChargeVoltsList.Items.AddRange(LoadChargeVoltsRange(PresetSelected))
    End Sub
    Private Sub Add8mVList_GotFocus(sender As Object, e As System.EventArgs) Handles Add8mVList.GotFocus
        Add8mVList.Items.Clear()
        ' No preset argument; the list is rebuilt with LoadAdd8mVRange's output on each focus.
        Add8mVList.Items.AddRange(LoadAdd8mVRange())
    End Sub
    Private Sub MaxAutoRenrafenRateList_GotFocus(sender As Object, e As System.EventArgs) Handles MaxAutoRenrafenRateList.GotFocus
        MaxAutoRenrafenRateList.Items.Clear()
        ' Not preset-dependent, unlike MaxAutoAmpsList, which passes PresetSelected.
        MaxAutoRenrafenRateList.Items.AddRange(LoadMaxAutoRenrafenRateRange())
    End Sub
    ''' <summary>
    ''' Pairs with CyclesList_SelectionChangeCommitted: the choices offered here are the texts that
    ''' handler later passes to SaveCycles.
    ''' </summary>
    Private Sub CyclesList_GotFocus(sender As Object, e As System.EventArgs) Handles CyclesList.GotFocus
        ' For this ComboBox, Items.Clear also resets SelectedIndex to -1, so the previous pick is
        ' no longer selected until the user commits a new one.
        CyclesList.Items.Clear()
        CyclesList.Items.AddRange(LoadCyclesRange())
    End Sub
    Private Sub ShowValidatedList_GotFocus(sender As Object, e As System.EventArgs) Handles ShowValidatedList.GotFocus
        ShowValidatedList.Items.Clear()
        ' Same pattern with no preset argument; ComboBox and ListBox item collections keep
        ' duplicate entries, so any repeated value in the array appears twice.
        ShowValidatedList.Items.AddRange(LoadValidatedRange())
    End Sub
    Private Sub LockPresetList_GotFocus(sender As Object, e As System.EventArgs) Handles LockPresetList.GotFocus
        LockPresetList.Items.Clear()
        ' Rebuilt on each focus from LoadLockPresetRange with no argument, independent of
        ' PresetSelected.
        LockPresetList.Items.AddRange(LoadLockPresetRange())
    End Sub
    Private Sub UseFuelList_GotFocus(sender As Object, e As System.EventArgs) Handles UseFuelList.GotFocus
        UseFuelList.Items.Clear()
        ' UseFuelList and CustomFuelList each refill from their own function with no preset
        ' argument.
        UseFuelList.Items.AddRange(LoadUseFuelRange())
    End Sub
    Private Sub CustomFuelList_GotFocus(sender As Object, e As System.EventArgs) Handles CustomFuelList.GotFocus
        CustomFuelList.Items.Clear()
        CustomFuelList.Items.AddRange(LoadCustomFuelRange())
    End Sub
    Private Sub BalanceModeList_GotFocus(sender As Object, e As System.EventArgs) Handles BalanceModeList.GotFocus
        BalanceModeList.Items.Clear()
        ' No preset argument; the balance-mode choices do not vary with PresetSelected in this
        ' handler.
        BalanceModeList.Items.AddRange(LoadBalanceModeRange())
    End Sub
    Private Sub FrequencyList_GotFocus(sender As Object, e As System.EventArgs) Handles FrequencyList.GotFocus
        FrequencyList.Items.Clear()
        ' Refilled from LoadFrequencyRange alone on every focus.
        FrequencyList.Items.AddRange(LoadFrequencyRange())
    End Sub
    Private Sub Inc5mAList_GotFocus(sender As Object, e As System.EventArgs) Handles Inc5mAList.GotFocus
        Inc5mAList.Items.Clear()
        ' Same clear-then-add refill; the Inc5mA name is used as it stands.
        Inc5mAList.Items.AddRange(LoadInc5mARange())
    End Sub
    Private Sub BeepAtList_GotFocus(sender As Object, e As System.EventArgs) Handles BeepAtList.GotFocus
        BeepAtList.Items.Clear()
        BeepAtList.Items.AddRange(LoadBeepAtRange())
    End Sub
    Private Sub UnbalCellLimitList_GotFocus(sender As Object, e As System.EventArgs) Handles UnbalCellLimitList.GotFocus
        UnbalCellLimitList.Items.Clear()
        ' UnbalCellLimitList and UnbalAutoCellLimitList use separate range functions, so their
        ' choices can differ even though both are refilled the same way.
        UnbalCellLimitList.Items.AddRange(LoadUnbalCellLimitRange())
    End Sub
    Private Sub UnbalAutoCellLimitList_GotFocus(sender As Object, e As System.EventArgs) Handles UnbalAutoCellLimitList.GotFocus
        UnbalAutoCellLimitList.Items.Clear()
        UnbalAutoCellLimitList.Items.AddRange(LoadUnbalAutoCellLimitRange())
    End Sub
    Private Sub TrickleCurrentList_GotFocus(sender As Object, e As System.EventArgs) Handles TrickleCurrentList.GotFocus
        TrickleCurrentList.Items.Clear()
        ' Preset-dependent; LoadTrickleCurrentRange is given PresetSelected, while
        ' TrickleTimeoutList and TrickleOnlyList further down pass nothing.
        TrickleCurrentList.Items.AddRange(LoadTrickleCurrentRange(PresetSelected))
    End Sub
    Private Sub FallbackVoltsList_GotFocus(sender As Object, e As System.EventArgs) Handles FallbackVoltsList.GotFocus
        FallbackVoltsList.Items.Clear()
        ' Not preset-dependent, unlike ReduceFallbackList's neighbour lists that take
        ' PresetSelected; this list uses LoadFallbackVoltsRange on its own.
        FallbackVoltsList.Items.AddRange(LoadFallbackVoltsRange())
    End Sub
    Private Sub PeakDetSkipMinList_GotFocus(sender As Object, e As System.EventArgs) Handles PeakDetSkipMinList.GotFocus
        PeakDetSkipMinList.Items.Clear()
        PeakDetSkipMinList.Items.AddRange(LoadPeakDetSkipMinRange())
    End Sub
    Private Sub CellDetectMaxVList_GotFocus(sender As Object, e As System.EventArgs) Handles CellDetectMaxVList.GotFocus
        CellDetectMaxVList.Items.Clear()
        ' CellDetectMaxVList, AutoDetectMaxVList and CellDetectMinVList each call their own range
        ' function with no argument.
        CellDetectMaxVList.Items.AddRange(LoadCellDetectMaxVRange())
    End Sub
    Private Sub AutoDetectMaxVList_GotFocus(sender As Object, e As System.EventArgs) Handles AutoDetectMaxVList.GotFocus
        AutoDetectMaxVList.Items.Clear()
        AutoDetectMaxVList.Items.AddRange(LoadAutoDetectMaxVRange())
    End Sub
    Private Sub CellDetectMinVList_GotFocus(sender As Object, e As System.EventArgs) Handles CellDetectMinVList.GotFocus
        CellDetectMinVList.Items.Clear()
        CellDetectMinVList.Items.AddRange(LoadCellDetectMinVRange())
    End Sub
    Private Sub RenrafenTimeOutList_GotFocus(sender As Object, e As System.EventArgs) Handles RenrafenTimeOutList.GotFocus
        RenrafenTimeOutList.Items.Clear()
        ' Refilled from LoadRenrafenTimeOutRange with no preset argument, like DschTimeOutList.
        RenrafenTimeOutList.Items.AddRange(LoadRenrafenTimeOutRange())
    End Sub
    Private Sub MaxAmpsList_GotFocus(sender As Object, e As System.EventArgs) Handles MaxAmpsList.GotFocus
        MaxAmpsList.Items.Clear()
        ' No preset argument, whereas BalAmpsLimitList below does pass PresetSelected.
        MaxAmpsList.Items.AddRange(LoadMaxAmpsRange())
    End Sub
    Private Sub BalSetPointList_GotFocus(sender As Object, e As System.EventArgs) Handles BalSetPointList.GotFocus
        BalSetPointList.Items.Clear()
        BalSetPointList.Items.AddRange(LoadBalSetPointRange())
    End Sub
    Private Sub BalAmpsLimitList_GotFocus(sender As Object, e As System.EventArgs) Handles BalAmpsLimitList.GotFocus
        BalAmpsLimitList.Items.Clear()
        ' Preset-dependent: the choices are computed from PresetSelected each time the list gains
        ' focus.
        BalAmpsLimitList.Items.AddRange(LoadBalAmpsLimitRange(PresetSelected))
    End Sub
    Private Sub BalanceStartVoltsList_GotFocus(sender As Object, e As System.EventArgs) Handles BalanceStartVoltsList.GotFocus
        BalanceStartVoltsList.Items.Clear()
        ' Preset-dependent like BalAmpsLimitList; both balance limits are rebuilt against the
        ' current preset only when focused.
        BalanceStartVoltsList.Items.AddRange(LoadBalanceStartVoltsRange(PresetSelected))
    End Sub
    Private Sub BalanceSpeed16xList_GotFocus(sender As Object, e As System.EventArgs) Handles BalanceSpeed16xList.GotFocus
        BalanceSpeed16xList.Items.Clear()
        ' No argument; the 16x in the name is kept as it stands.
        BalanceSpeed16xList.Items.AddRange(LoadBalanceSpeed16xRange())
    End Sub
    Private Sub ChemistryList_GotFocus(sender As Object, e As System.EventArgs) Handles ChemistryList.GotFocus
        ChemistryList.Items.Clear()
        ' Refilled from LoadChemistryRange with no preset argument, so the chemistry choices are
        ' the same whichever preset is active.
        ChemistryList.Items.AddRange(LoadChemistryRange())
    End Sub
    Private Sub SafetyRenrafenAmpsList_GotFocus(sender As Object, e As System.EventArgs) Handles SafetyRenrafenAmpsList.GotFocus
        SafetyRenrafenAmpsList.Items.Clear()
        ' The only SafetyRenrafen list that passes PresetSelected; its choices follow the preset
        ' while its sibling lists do not.
        SafetyRenrafenAmpsList.Items.AddRange(LoadSafetyRenrafenAmpsRange(PresetSelected))
    End Sub
    Private Sub SafetyRenrafenStopList_GotFocus(sender As Object, e As System.EventArgs) Handles SafetyRenrafenStopList.GotFocus
        SafetyRenrafenStopList.Items.Clear()
        SafetyRenrafenStopList.Items.AddRange(LoadSafetyRenrafenStopRange())
    End Sub
    Private Sub LowVoltTimeList_GotFocus(sender As Object, e As System.EventArgs) Handles LowVoltTimeList.GotFocus
        LowVoltTimeList.Items.Clear()
        ' LowVoltTimeList and LowVoltRestoreAList take no preset, but LowVoltRestoreList further
        ' down does.
        LowVoltTimeList.Items.AddRange(LoadLowVoltTimeRange())
    End Sub
    Private Sub LowVoltRestoreAList_GotFocus(sender As Object, e As System.EventArgs) Handles LowVoltRestoreAList.GotFocus
        LowVoltRestoreAList.Items.Clear()
        LowVoltRestoreAList.Items.AddRange(LoadLowVoltRestoreARange())
    End Sub
    Private Sub VGain2PList_GotFocus(sender As Object, e As System.EventArgs) Handles VGain2PList.GotFocus
        VGain2PList.Items.Clear()
        VGain2PList.Items.AddRange(LoadVGain2PRange())
    End Sub
    Private Sub BalDeadBandList_GotFocus(sender As Object, e As System.EventArgs) Handles BalDeadBandList.GotFocus
        BalDeadBandList.Items.Clear()
        ' Balance dead-band, charge and discharge lists are each refilled from their own function
        ' without a preset argument.
        BalDeadBandList.Items.AddRange(LoadBalDeadBandRange())
    End Sub
    Private Sub BalChargeList_GotFocus(sender As Object, e As System.EventArgs) Handles BalChargeList.GotFocus
        BalChargeList.Items.Clear()
        BalChargeList.Items.AddRange(LoadBalChargeRange())
    End Sub
    Private Sub BalDischargeList_GotFocus(sender As Object, e As System.EventArgs) Handles BalDischargeList.GotFocus
        BalDischargeList.Items.Clear()
        BalDischargeList.Items.AddRange(LoadBalDischargeRange())
    End Sub
    Private Sub RenrafenOffsetList_GotFocus(sender As Object, e As System.EventArgs) Handles RenrafenOffsetList.GotFocus
        RenrafenOffsetList.Items.Clear()
        ' No preset argument; the offset choices come solely from LoadRenrafenOffsetRange.
        RenrafenOffsetList.Items.AddRange(LoadRenrafenOffsetRange())
    End Sub
    Private Sub DschTimeOutList_GotFocus(sender As Object, e As System.EventArgs) Handles DschTimeOutList.GotFocus
        DschTimeOutList.Items.Clear()
        DschTimeOutList.Items.AddRange(LoadDschTimeOutRange())
    End Sub
    Private Sub NiCdDetectionList_GotFocus(sender As Object, e As System.EventArgs) Handles NiCdDetectionList.GotFocus
        NiCdDetectionList.Items.Clear()
        ' Same clear-then-add refill with no argument.
        NiCdDetectionList.Items.AddRange(LoadNiCdDetectionRange())
    End Sub
    Private Sub ErrorAmpsChangeList_GotFocus(sender As Object, e As System.EventArgs) Handles ErrorAmpsChangeList.GotFocus
        ErrorAmpsChangeList.Items.Clear()
        ErrorAmpsChangeList.Items.AddRange(LoadErrorAmpsChangeRange())
    End Sub
    Private Sub RequireNodesList_GotFocus(sender As Object, e As System.EventArgs) Handles RequireNodesList.GotFocus
        RequireNodesList.Items.Clear()
        ' No preset argument; the list is rebuilt from LoadRequireNodesRange on each focus.
        RequireNodesList.Items.AddRange(LoadRequireNodesRange())
    End Sub
    Private Sub StoreRenrafenDschList_GotFocus(sender As Object, e As System.EventArgs) Handles StoreRenrafenDschList.GotFocus
        StoreRenrafenDschList.Items.Clear()
        StoreRenrafenDschList.Items.AddRange(LoadStoreRenrafenDschRange())
    End Sub
    Private Sub CCCVDschList_GotFocus(sender As Object, e As System.EventArgs) Handles CCCVDschList.GotFocus
        CCCVDschList.Items.Clear()
        ' CCCVDschList and EndDischargeList follow the same no-argument pattern.
        CCCVDschList.Items.AddRange(LoadCCCVDschRange())
    End Sub
    Private Sub EndDischargeList_GotFocus(sender As Object, e As System.EventArgs) Handles EndDischargeList.GotFocus
        EndDischargeList.Items.Clear()
        EndDischargeList.Items.AddRange(LoadEndDischargeRange())
    End Sub
    ''' <summary>
    ''' Pairs with CoolDownList_SelectionChangeCommitted: the entries added here are the only texts
    ''' that handler can pass to SaveCoolDown.
    ''' </summary>
    Private Sub CoolDownList_GotFocus(sender As Object, e As System.EventArgs) Handles CoolDownList.GotFocus
        ' Because CoolDownList is a ComboBox, Items.Clear resets its SelectedIndex to -1. This
        ' reset happens in code, so it does not raise SelectionChangeCommitted or trigger a save.
        CoolDownList.Items.Clear()
        CoolDownList.Items.AddRange(LoadCoolDownRange())
    End Sub
    Private Sub StartAutoAmpsList_GotFocus(sender As Object, e As System.EventArgs) Handles StartAutoAmpsList.GotFocus
        StartAutoAmpsList.Items.Clear()
        ' Preset-dependent, as is MaxAutoAmpsList; both auto-amps bounds are rebuilt from
        ' PresetSelected at focus time.
        StartAutoAmpsList.Items.AddRange(LoadStartAutoAmpsRange(PresetSelected))
    End Sub
    Private Sub MaxAutoAmpsList_GotFocus(sender As Object, e As System.EventArgs) Handles MaxAutoAmpsList.GotFocus
        MaxAutoAmpsList.Items.Clear()
        ' Uses PresetSelected, while MaxAutoRenrafenRateList does not.
        MaxAutoAmpsList.Items.AddRange(LoadMaxAutoAmpsRange(PresetSelected))
    End Sub
    Private Sub BalanceCSETList_GotFocus(sender As Object, e As System.EventArgs) Handles BalanceCSETList.GotFocus
        BalanceCSETList.Items.Clear()
        BalanceCSETList.Items.AddRange(LoadBalanceCSETRange())
    End Sub
    Private Sub ZeroChargeList_GotFocus(sender As Object, e As System.EventArgs) Handles ZeroChargeList.GotFocus
        ZeroChargeList.Items.Clear()
        ' No preset argument; the list is refilled from LoadZeroChargeRange alone.
        ZeroChargeList.Items.AddRange(LoadZeroChargeRange())
    End Sub
    Private Sub CreatedONList_GotFocus(sender As Object, e As System.EventArgs) Handles CreatedONList.GotFocus
        CreatedONList.Items.Clear()
        CreatedONList.Items.AddRange(LoadCreatedONRange())
    End Sub
    Private Sub VersionList_GotFocus(sender As Object, e As System.EventArgs) Handles VersionList.GotFocus
        VersionList.Items.Clear()
        ' CreatedONList and VersionList are refilled like editable settings, each from its own
        ' range function with no argument.
        VersionList.Items.AddRange(LoadVersionRange())
    End Sub
    Private Sub DischargeModeList_GotFocus(sender As Object, e As System.EventArgs) Handles DischargeModeList.GotFocus
        DischargeModeList.Items.Clear()
        DischargeModeList.Items.AddRange(LoadDischargeModeRange())
    End Sub
    Private Sub DischargeProfileList_GotFocus(sender As Object, e As System.EventArgs) Handles DischargeProfileList.GotFocus
        DischargeProfileList.Items.Clear()
        ' DischargeModeList and DischargeProfileList both take no preset argument.
        DischargeProfileList.Items.AddRange(LoadDischargeProfileRange())
    End Sub
    Private Sub LowVoltRestoreList_GotFocus(sender As Object, e As System.EventArgs) Handles LowVoltRestoreList.GotFocus
        LowVoltRestoreList.Items.Clear()
        ' Preset-dependent, unlike LowVoltTimeList and LowVoltRestoreAList, which take no
        ' argument.
        LowVoltRestoreList.Items.AddRange(LoadLowVoltRestoreRange(PresetSelected))
    End Sub
    Private Sub CellOverVoltageList_GotFocus(sender As Object, e As System.EventArgs) Handles CellOverVoltageList.GotFocus
        CellOverVoltageList.Items.Clear()
        CellOverVoltageList.Items.AddRange(LoadCellOverVoltageRange())
    End Sub
    Private Sub AutoAmpsModeList_GotFocus(sender As Object, e As System.EventArgs) Handles AutoAmpsModeList.GotFocus
        AutoAmpsModeList.Items.Clear()
        ' No preset argument; the list is refilled from LoadAutoAmpsModeRange.
        AutoAmpsModeList.Items.AddRange(LoadAutoAmpsModeRange())
    End Sub
    ''' <summary>
    ''' Twelve lists, Screen0HideList through Screen11HideList, all call the same
    ''' LoadScreenHideRange. Changing that one function changes the choices in all twelve at once.
    ''' </summary>
    Private Sub Screen0HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen0HideList.GotFocus
        Screen0HideList.Items.Clear()
        ' Like the other eleven hide lists, this one clears and refills only itself; focusing one
        ' screen list does not refresh the others.
        Screen0HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen1HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen1HideList.GotFocus
        Screen1HideList.Items.Clear()
        Screen1HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen2HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen2HideList.GotFocus
        Screen2HideList.Items.Clear()
        Screen2HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen3HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen3HideList.GotFocus
        Screen3HideList.Items.Clear()
        Screen3HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen4HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen4HideList.GotFocus
        Screen4HideList.Items.Clear()
        Screen4HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen5HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen5HideList.GotFocus
        Screen5HideList.Items.Clear()
        Screen5HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen6HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen6HideList.GotFocus
        Screen6HideList.Items.Clear()
        Screen6HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen7HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen7HideList.GotFocus
        Screen7HideList.Items.Clear()
        Screen7HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen8HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen8HideList.GotFocus
        Screen8HideList.Items.Clear()
        Screen8HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen9HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen9HideList.GotFocus
        Screen9HideList.Items.Clear()
        Screen9HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen10HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen10HideList.GotFocus
        Screen10HideList.Items.Clear()
        Screen10HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    Private Sub Screen11HideList_GotFocus(sender As Object, e As System.EventArgs) Handles Screen11HideList.GotFocus
        Screen11HideList.Items.Clear()
        Screen11HideList.Items.AddRange(LoadScreenHideRange())
    End Sub
    ''' <summary>
    ''' Screen0List through Screen11List form a second group of twelve that all share
    ''' LoadScreenRange, separate from the hide lists above.
    ''' </summary>
    Private Sub Screen0List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen0List.GotFocus
        Screen0List.Items.Clear()
        ' Each screen list calls LoadScreenRange afresh on its own focus, so all twelve show the
        ' same choices whenever each was last focused.
        Screen0List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen1List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen1List.GotFocus
        Screen1List.Items.Clear()
        Screen1List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen2List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen2List.GotFocus
        Screen2List.Items.Clear()
        Screen2List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen3List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen3List.GotFocus
        Screen3List.Items.Clear()
        Screen3List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen4List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen4List.GotFocus
        Screen4List.Items.Clear()
        Screen4List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen5List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen5List.GotFocus
        Screen5List.Items.Clear()
        Screen5List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen6List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen6List.GotFocus
        Screen6List.Items.Clear()
        Screen6List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen7List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen7List.GotFocus
        Screen7List.Items.Clear()
        Screen7List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen8List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen8List.GotFocus
        Screen8List.Items.Clear()
        Screen8List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen9List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen9List.GotFocus
        Screen9List.Items.Clear()
        Screen9List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen10List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen10List.GotFocus
        Screen10List.Items.Clear()
        Screen10List.Items.AddRange(LoadScreenRange())
    End Sub
    Private Sub Screen11List_GotFocus(sender As Object, e As System.EventArgs) Handles Screen11List.GotFocus
        Screen11List.Items.Clear()
        Screen11List.Items.AddRange(LoadScreenRange())
    End Sub
    ''' <summary>
    ''' Eleven fuel-table lists, numbered 0 through 100 in steps of 10 (0, 10, 20 … 100), all share
    ''' LoadFuelTableRange.
    ''' </summary>
    Private Sub FuelTable0List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable0List.GotFocus
        FuelTable0List.Items.Clear()
        FuelTable0List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable10List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable10List.GotFocus
        FuelTable10List.Items.Clear()
        FuelTable10List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable20List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable20List.GotFocus
        FuelTable20List.Items.Clear()
        FuelTable20List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable30List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable30List.GotFocus
        FuelTable30List.Items.Clear()
        FuelTable30List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable40List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable40List.GotFocus
        FuelTable40List.Items.Clear()
        FuelTable40List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable50List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable50List.GotFocus
        FuelTable50List.Items.Clear()
        FuelTable50List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable60List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable60List.GotFocus
        FuelTable60List.Items.Clear()
        FuelTable60List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable70List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable70List.GotFocus
        FuelTable70List.Items.Clear()
        FuelTable70List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable80List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable80List.GotFocus
        FuelTable80List.Items.Clear()
        FuelTable80List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable90List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable90List.GotFocus
        FuelTable90List.Items.Clear()
        FuelTable90List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub FuelTable100List_GotFocus(sender As Object, e As System.EventArgs) Handles FuelTable100List.GotFocus
        FuelTable100List.Items.Clear()
        ' FuelTable100List is the last of the eleven, and it is filled the same way as
        ' FuelTable0List.
        FuelTable100List.Items.AddRange(LoadFuelTableRange())
    End Sub
    Private Sub RequireBalanceDoneList_GotFocus(sender As Object, e As System.EventArgs) Handles RequireBalanceDoneList.GotFocus
        RequireBalanceDoneList.Items.Clear()
        ' RequireBalanceDoneList, ReduceFallbackList and RequireRenrafenVoltsList each use their
        ' own range function with no preset argument.
        RequireBalanceDoneList.Items.AddRange(LoadRequireBalanceDoneRange())
    End Sub
    Private Sub ReduceFallbackList_GotFocus(sender As Object, e As System.EventArgs) Handles ReduceFallbackList.GotFocus
        ReduceFallbackList.Items.Clear()
        ReduceFallbackList.Items.AddRange(LoadReduceFallbackRange())
    End Sub
    Private Sub RequireRenrafenVoltsList_GotFocus(sender As Object, e As System.EventArgs) Handles RequireRenrafenVoltsList.GotFocus
        RequireRenrafenVoltsList.Items.Clear()
        RequireRenrafenVoltsList.Items.AddRange(LoadRequireRenrafenVoltsRange())
    End Sub
    Private Sub CVBadPackList_GotFocus(sender As Object, e As System.EventArgs) Handles CVBadPackList.GotFocus
        CVBadPackList.Items.Clear()
        CVBadPackList.Items.AddRange(LoadCVBadPackRange())
    End Sub
    Private Sub CVTimeoutList_GotFocus(sender As Object, e As System.EventArgs) Handles CVTimeoutList.GotFocus
        CVTimeoutList.Items.Clear()
        ' CVBadPackList and CVTimeoutList follow the no-argument pattern, unlike CVTerminationList
        ' only in which function they call.
        CVTimeoutList.Items.AddRange(LoadCVTimeoutRange())
    End Sub
    Private Sub VerifyCellsMinutesList_GotFocus(sender As Object, e As System.EventArgs) Handles VerifyCellsMinutesList.GotFocus
        VerifyCellsMinutesList.Items.Clear()
        VerifyCellsMinutesList.Items.AddRange(LoadVerifyCellsMinutesRange())
    End Sub
    Private Sub StopCellsChangeList_GotFocus(sender As Object, e As System.EventArgs) Handles StopCellsChangeList.GotFocus
        StopCellsChangeList.Items.Clear()
        ' No argument; VerifyCellsMinutesList and StopCellsChangeList refill independently of
        ' PresetSelected.
        StopCellsChangeList.Items.AddRange(LoadStopCellsChangeRange())
    End Sub
    Private Sub TrickleTimeoutList_GotFocus(sender As Object, e As System.EventArgs) Handles TrickleTimeoutList.GotFocus
        TrickleTimeoutList.Items.Clear()
        TrickleTimeoutList.Items.AddRange(LoadTrickleTimeoutRange())
    End Sub
    Private Sub TrickleOnlyList_GotFocus(sender As Object, e As System.EventArgs) Handles TrickleOnlyList.GotFocus
        TrickleOnlyList.Items.Clear()
        ' TrickleOnlyList takes no preset, while TrickleCurrentList does.
        TrickleOnlyList.Items.AddRange(LoadTrickleOnlyRange())
    End Sub
    Private Sub AutoTrickleList_GotFocus(sender As Object, e As System.EventArgs) Handles AutoTrickleList.GotFocus
        AutoTrickleList.Items.Clear()
        ' Same refill as the other trickle lists, with no argument passed to LoadAutoTrickleRange.
        AutoTrickleList.Items.AddRange(LoadAutoTrickleRange())

    End Sub
    Private Sub FastAvgRenrafenList_GotFocus(sender As Object, e As System.EventArgs) Handles FastAvgRenrafenList.GotFocus
        FastAvgRenrafenList.Items.Clear()
        ' FastAvgRenrafenList and FastAvgDschList are refilled from separate functions with no
        ' preset argument.
        FastAvgRenrafenList.Items.AddRange(LoadFastAvgRenrafenRange())
    End Sub
    Private Sub FastAvgDschList_GotFocus(sender As Object, e As System.EventArgs) Handles FastAvgDschList.GotFocus
        FastAvgDschList.Items.Clear()
        FastAvgDschList.Items.AddRange(LoadFastAvgDschRange())
    End Sub
    Private Sub ColdWeatherTempList_GotFocus(sender As Object, e As System.EventArgs) Handles ColdWeatherTempList.GotFocus
        ColdWeatherTempList.Items.Clear()
        ' The cold-weather lists take no preset argument, so their choices do not change when
        ' PresetSelected changes.
        ColdWeatherTempList.Items.AddRange(LoadColdWeatherTempRange())
    End Sub
    Private Sub ColdWeatherVoltsList_GotFocus(sender As Object, e As System.EventArgs) Handles ColdWeatherVoltsList.GotFocus
        ColdWeatherVoltsList.Items.Clear()
        ' The last handler follows the same rule as the first: clear, then AddRange. Each focus
        ' rebuilds the list from LoadColdWeatherVoltsRange.
        ColdWeatherVoltsList.Items.AddRange(LoadColdWeatherVoltsRange())
    End Sub
End Class
