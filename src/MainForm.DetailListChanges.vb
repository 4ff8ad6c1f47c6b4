' Turns user edits on the preset detail lists into stored preset settings and then refreshes the
' preset view. Almost every handler follows the same path: it reads the committed choice from its
' list, passes it to a matching Save routine, and then calls ChangePreset(PresetSelected, True),
' so the refresh runs against the changed setting. Most lists pass their item text and leave its
' meaning to the saver. The screen-slot lists pass their SelectedIndex instead, and they block
' safety screens unless the developer override is on. The pack capacity box works on typed text
' and normalizes the number before it is saved. PresetSelected is the shared state that ties each
' save and the refresh to the same preset. Option Strict On is why indexes and numbers are
' converted explicitly with CShort and CInt.
Option Strict On
Imports System.IO.File
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "PresetForm Changes"
    ''' <summary>
    ''' Handles only SelectionChangeCommitted, which WinForms raises when the user commits a choice
    ''' and not when the selection is set in code, so list selections made during a refresh do not
    ''' loop back into another save. SaveLockPreset receives only the text, so which preset it
    ''' writes to is decided inside it, unlike the savers below that are handed PresetSelected.
    ''' SelectedItem must not be Nothing here, because ToString is called on it directly.
    ''' </summary>
    Private Sub LockPresetList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockPresetList.SelectionChangeCommitted
        'Save Lock Charger Preset
        SaveLockPreset(LockPresetList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' This is the only handler in the group that saves nothing. It just re-runs ChangePreset for
    ''' the current preset with the same True argument the other handlers use, so this code writes
    ''' nothing from this list to the preset.
    ''' </summary>
    Private Sub ShowValidatedList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowValidatedList.SelectionChangeCommitted
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Passes PresetSelected explicitly, so the creation-time text is bound to the preset selected
    ''' when the user committed the choice, and the refresh that follows uses that same value.
    ''' </summary>
    Private Sub CreatedONList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreatedONList.SelectionChangeCommitted
        'Save Creation time on Preset
        SaveCreatedON(CreatedONList.SelectedItem.ToString, PresetSelected)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Like SaveCreatedON, this call names the preset, and it also passes False as a trailing
    ''' argument. What that flag changes is decided inside SaveVersion. Every call in this file that
    ''' carries such a flag passes False.
    ''' </summary>
    Private Sub VersionList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles VersionList.SelectionChangeCommitted
        'Save Preset Version
        SaveVersion(VersionList.SelectedItem.ToString, PresetSelected, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Passes the item's display text unchanged, so the strings placed in OptimizationList must be
    ''' in the form SaveOptimization accepts. No conversion or range check happens in this handler.
    ''' </summary>
    Private Sub OptimizationList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptimizationList.SelectionChangeCommitted
        'Save Optimization Version
        SaveOptimization(OptimizationList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "Cells"
    ''' <summary>
    ''' The maximum and minimum cell-detect voltages have separate lists and separate savers.
    ''' Committing one never adjusts the other in this handler, so any rule linking the two would
    ''' have to live in the savers or in the refresh.
    ''' </summary>
    Private Sub CellDetectMaxVList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CellDetectMaxVList.SelectionChangeCommitted
        'Save Cell Detect
        SaveCellDetectMaxV(CellDetectMaxVList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Automatic counterpart of CellDetectMaxVList. It is saved through its own routine and is
    ''' treated as an independent setting here.
    ''' </summary>
    Private Sub AutoDetectMaxVList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoDetectMaxVList.SelectionChangeCommitted
        'Save Auto Cell Detect
        SaveAutoDetectMaxV(AutoDetectMaxVList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Writes only the lower detect voltage. The paired upper value from CellDetectMaxVList keeps
    ''' its stored value.
    ''' </summary>
    Private Sub CellDetectMinVList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CellDetectMinVList.SelectionChangeCommitted
        'Save Cell Detect
        SaveCellDetectMinV(CellDetectMinVList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The committed text goes straight to SaveStopCellsChange with no range check here, so the
    ''' items loaded into the list are the only limit on what can be chosen.
    ''' </summary>
    Private Sub StopCellsChangeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopCellsChangeList.SelectionChangeCommitted
        'Save Stop Cells Change
        SaveStopCellsChange(StopCellsChangeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The minutes travel as the item's display text, including any unit that text carries. Turning
    ''' that text into a number is left to SaveVerifyCellsMinutes.
    ''' </summary>
    Private Sub VerifyCellsMinutesList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerifyCellsMinutesList.SelectionChangeCommitted
        'Save Verify Cells Time
        SaveVerifyCellsMinutes(VerifyCellsMinutesList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The manual and automatic unbalance limits are two settings with two lists. This handler
    ''' touches only the manual one.
    ''' </summary>
    Private Sub UnbalCellLimitList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnbalCellLimitList.SelectionChangeCommitted
        'Save Unbalance Limiter
        SaveUnbalCellLimit(UnbalCellLimitList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Automatic counterpart of UnbalCellLimitList. It writes only its own limit, through a
    ''' separate saver.
    ''' </summary>
    Private Sub UnbalAutoCellLimitList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnbalAutoCellLimitList.SelectionChangeCommitted
        'Save Auto Unbalance Limiter
        SaveUnbalAutoCellLimit(UnbalAutoCellLimitList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Only the cell count is written here. No other Cells setting, such as the detect voltages, is
    ''' recomputed in this handler when the count changes.
    ''' </summary>
    Private Sub CellsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CellsList.SelectionChangeCommitted
        'Save Cells
        SaveCells(CellsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Passes PresetSelected, like the creation-time and version savers, so the start-pack choice
    ''' is bound to the preset shown when the user committed it.
    ''' </summary>
    Private Sub StartPacksList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartPacksList.SelectionChangeCommitted
        'Save Start Packs
        SaveStartPacks(StartPacksList.SelectedItem.ToString, PresetSelected)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "LowVoltTime"
    ''' <summary>
    ''' Passes False as a trailing flag. Because this file always passes False at such calls, any
    ''' behaviour SaveLowVoltTime has for True can only be reached from other callers.
    ''' </summary>
    Private Sub LowVoltTimeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowVoltTimeList.SelectionChangeCommitted
        'Save LowVoltTime
        SaveLowVoltTime(LowVoltTimeList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The restore value in amps is saved separately from LowVoltRestoreList in the Advanced
    ''' Properties region. Both calls pass False.
    ''' </summary>
    Private Sub LowVoltRestoreAList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowVoltRestoreAList.SelectionChangeCommitted
        'Save LowVoltRestore in Amps
        SaveLowVoltRestoreA(LowVoltRestoreAList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "Sets"
    ''' <summary>
    ''' A text-only save with no preset argument, so the preset it affects is whichever one
    ''' SaveVGain2P resolves internally.
    ''' </summary>
    Private Sub VGain2PList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles VGain2PList.SelectionChangeCommitted
        'Save VGain
        SaveVGain2P(VGain2PList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Pairs with ColdWeatherVoltsList in the Advanced Properties region. Only the temperature is
    ''' written here, with the same trailing False used by the other flagged savers.
    ''' </summary>
    Private Sub ColdWeatherTempList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColdWeatherTempList.SelectionChangeCommitted
        'Save Cold Weather Temp
        SaveColdWeatherTemp(ColdWeatherTempList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves only the trickle timeout, with the trailing False. TrickleCurrentList, TrickleOnlyList
    ''' and AutoTrickleList are saved by their own handlers further down.
    ''' </summary>
    Private Sub TrickleTimeoutList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrickleTimeoutList.SelectionChangeCommitted
        'Save Trickle Timeout
        SaveTrickleTimeout(TrickleTimeoutList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The frequency text is passed as shown in the list. Nothing here checks it against other
    ''' settings before the refresh.
    ''' </summary>
    Private Sub FrequencyList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrequencyList.SelectionChangeCommitted
        'Save Frequency
        SaveFrequency(FrequencyList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "Ramp"
    ''' <summary>
    ''' The ramp settings in this region each save a single value from their own list. None of them
    ''' reads the current values of the others before saving.
    ''' </summary>
    Private Sub Inc5mAList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inc5mAList.SelectionChangeCommitted
        'Save Inc5mA
        SaveInc5mA(Inc5mAList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The charge voltage is saved from the item text. The discharge voltage has its own list and
    ''' saver in the Discharge Volts region.
    ''' </summary>
    Private Sub ChargeVoltsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChargeVoltsList.SelectionChangeCommitted
        'Save ChargeVolts
        SaveChargeVolts(ChargeVoltsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Like the other ramp lists, this passes the item text as it is displayed, so any unit in the
    ''' text reaches SaveAdd8mV.
    ''' </summary>
    Private Sub Add8mVList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Add8mVList.SelectionChangeCommitted
        'Save Add8mV
        SaveAdd8mV(Add8mVList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the automatic rate limit. The related MaxAutoAmpsList and StartAutoAmpsList are
    ''' handled in the Advanced Properties region, each with a trailing False.
    ''' </summary>
    Private Sub MaxAutoRenrafenRateList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxAutoRenrafenRateList.SelectionChangeCommitted
        'Save MaxAutoRenrafenRate
        SaveMaxAutoRenrafenRate(MaxAutoRenrafenRateList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "Balance"
    ''' <summary>
    ''' The balance settings in this region are saved one per list. Each commit writes one value and
    ''' then triggers one refresh, so changing several settings means several saves and refreshes.
    ''' </summary>
    Private Sub BalanceCSETList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalanceCSETList.SelectionChangeCommitted
        'Save BalanceCSET
        SaveBalanceCSET(BalanceCSETList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the amps limit for balancing as item text. No comparison with ChargeAmpsList or
    ''' MaxAmpsList happens here.
    ''' </summary>
    Private Sub BalAmpsLimitList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalAmpsLimitList.SelectionChangeCommitted
        'Save BalAmpsLimit
        SaveBalAmpsLimit(BalAmpsLimitList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The dead band is saved independently of BalSetPointList, even though both relate to the
    ''' balance target.
    ''' </summary>
    Private Sub BalDeadBandList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalDeadBandList.SelectionChangeCommitted
        'Save BalDeadBand
        SaveBalDeadBand(BalDeadBandList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Charge and discharge balance options are separate settings. This one writes only the charge
    ''' side.
    ''' </summary>
    Private Sub BalChargeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalChargeList.SelectionChangeCommitted
        'Save BalCharge
        SaveBalCharge(BalChargeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Discharge-side counterpart of BalChargeList.
    ''' </summary>
    Private Sub BalDischargeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalDischargeList.SelectionChangeCommitted
        'Save BalDischarge
        SaveBalDischarge(BalDischargeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the balance set point from the item text. BalanceStartVoltsList stores a separate
    ''' voltage through its own routine.
    ''' </summary>
    Private Sub BalSetPointList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalSetPointList.SelectionChangeCommitted
        'Save Balance SetPoint
        SaveBalSetPoint(BalSetPointList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves only the start voltage. Whether balancing is enabled at all is held in
    ''' BalanceModeList, which is saved elsewhere in this file.
    ''' </summary>
    Private Sub BalanceStartVoltsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalanceStartVoltsList.SelectionChangeCommitted
        'Save Balance Start Volts
        SaveBalanceStartVolts(BalanceStartVoltsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The event wiring uses BalanceSpeed16xList, while the method name uses 16X. Visual Basic
    ''' identifiers are case-insensitive, so both refer to the same control.
    ''' </summary>
    Private Sub BalanceSpeed16XList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalanceSpeed16xList.SelectionChangeCommitted
        'Save Balance Speed x16
        SaveBalanceSpeed16x(BalanceSpeed16xList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the choice as item text. Any effect it has on when a charge may end is not applied in
    ''' this handler.
    ''' </summary>
    Private Sub RequireBalanceDoneList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RequireBalanceDoneList.SelectionChangeCommitted
        'Save Require Balance Done
        SaveRequireBalanceDone(RequireBalanceDoneList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the reduce-fallback choice. The fallback voltage itself is set separately through
    ''' FallbackVoltsList in the CVMode region.
    ''' </summary>
    Private Sub ReduceFallbackList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReduceFallbackList.SelectionChangeCommitted
        'Save Reduce Fallback
        SaveReduceFallback(ReduceFallbackList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "CVMode"
    ''' <summary>
    ''' The CVMode lists each save one setting from the item text, followed by the shared refresh.
    ''' None of them passes a preset or a flag.
    ''' </summary>
    Private Sub RequireRenrafenVoltsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RequireRenrafenVoltsList.SelectionChangeCommitted
        'Save Require Renrafen Volts
        SaveRequireRenrafenVolts(RequireRenrafenVoltsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the bad-pack setting for constant-voltage mode as item text.
    ''' </summary>
    Private Sub CVBadPackList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CVBadPackList.SelectionChangeCommitted
        'Save CV Bad Pack
        SaveCVBadPack(CVBadPackList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The CV timeout is saved independently of the other timeouts in this file, such as
    ''' DschTimeOutList and RenrafenTimeOutList.
    ''' </summary>
    Private Sub CVTimeoutList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CVTimeoutList.SelectionChangeCommitted
        'Save CV Timeout
        SaveCVTimeout(CVTimeoutList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' CV termination and ManualTermList are separate settings. Committing one leaves the other's
    ''' stored value as it was.
    ''' </summary>
    Private Sub CVTerminationList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CVTerminationList.SelectionChangeCommitted
        'Save CV Termination
        SaveCVTermination(CVTerminationList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the manual termination choice. TermModeList, in the Advanced Properties region, stores
    ''' a separate termination mode.
    ''' </summary>
    Private Sub ManualTermList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManualTermList.SelectionChangeCommitted
        'Save Manual Termination
        SaveManualTerm(ManualTermList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Pairs with ReduceFallbackList in the Balance region. Only the fallback voltage is written
    ''' here.
    ''' </summary>
    Private Sub FallbackVoltsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FallbackVoltsList.SelectionChangeCommitted
        'Save Fallback Volts
        SaveFallbackVolts(FallbackVoltsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the number of minutes to skip from the item text. The handler does no conversion.
    ''' </summary>
    Private Sub PeakDetSkipMinList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles PeakDetSkipMinList.SelectionChangeCommitted
        'Save Peak Detect Coulomb Skip
        SavePeakDetSkipMin(PeakDetSkipMinList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "Discharge Volts"
    ''' <summary>
    ''' Passes False like the other flagged savers. The discharge voltage is stored separately from
    ''' ChargeVoltsList.
    ''' </summary>
    Private Sub DischargeVoltsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DischargeVoltsList.SelectionChangeCommitted
        'Save Discharge Volts
        SaveDischargeVolts(DischargeVoltsList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The discharge current is saved with the trailing False. DischargeModeList and
    ''' DischargeProfileList are saved by their own handlers further down.
    ''' </summary>
    Private Sub DischargeAmpsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DischargeAmpsList.SelectionChangeCommitted
        'Save Discharge Amps
        SaveDischargeAmps(DischargeAmpsList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the offset as item text, without a preset argument or a flag.
    ''' </summary>
    Private Sub RenrafenOffsetList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenrafenOffsetList.SelectionChangeCommitted
        'Save Charge Offset
        SaveRenrafenOffset(RenrafenOffsetList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "TrickleTimeouts"
    ''' <summary>
    ''' One saver, SaveFuelTable, serves eleven lists. Its numeric second argument picks the table
    ''' entry: 100 here, 90 down to 10 in steps of ten for the lists below, and 0 for
    ''' FuelTable0List. A list wired to the wrong number would overwrite another entry.
    ''' </summary>
    Private Sub FuelTable100List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable100List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable100List.SelectedItem.ToString, 100)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Entry 90 of the fuel table. The list text is saved under key 90.
    ''' </summary>
    Private Sub FuelTable90List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable90List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable90List.SelectedItem.ToString, 90)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub FuelTable80List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable80List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable80List.SelectedItem.ToString, 80)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub FuelTable70List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable70List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable70List.SelectedItem.ToString, 70)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub FuelTable60List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable60List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable60List.SelectedItem.ToString, 60)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Entry 50. It is saved the same way as the other entries, so only the key distinguishes these
    ''' handlers.
    ''' </summary>
    Private Sub FuelTable50List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable50List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable50List.SelectedItem.ToString, 50)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub FuelTable40List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable40List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable40List.SelectedItem.ToString, 40)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub FuelTable30List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable30List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable30List.SelectedItem.ToString, 30)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub FuelTable20List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable20List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable20List.SelectedItem.ToString, 20)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Entry 10, the last in this region. Entry 0 is handled further down by FuelTable0List with
    ''' key 0.
    ''' </summary>
    Private Sub FuelTable10List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable10List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable10List.SelectedItem.ToString, 10)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region
#Region "Advanced Properties"
    ''' <summary>
    ''' Hide flags are stored per preset and per screen slot. The call names PresetSelected and the
    ''' slot number, 0 here, and the sibling handlers pass 1 through 11 for their matching lists.
    ''' </summary>
    Private Sub Screen0HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen0HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen0HideList.SelectedItem.ToString, PresetSelected, 0)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 1 hide flag. The number passed must match the slot whose list raised the event.
    ''' </summary>
    Private Sub Screen1HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen1HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen1HideList.SelectedItem.ToString, PresetSelected, 1)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen2HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen2HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen2HideList.SelectedItem.ToString, PresetSelected, 2)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen3HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen3HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen3HideList.SelectedItem.ToString, PresetSelected, 3)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen4HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen4HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen4HideList.SelectedItem.ToString, PresetSelected, 4)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen5HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen5HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen5HideList.SelectedItem.ToString, PresetSelected, 5)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 6 hide flag. Like the other hide handlers, it saves the item text rather than the
    ''' SelectedIndex.
    ''' </summary>
    Private Sub Screen6HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen6HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen6HideList.SelectedItem.ToString, PresetSelected, 6)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen7HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen7HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen7HideList.SelectedItem.ToString, PresetSelected, 7)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen8HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen8HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen8HideList.SelectedItem.ToString, PresetSelected, 8)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen9HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen9HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen9HideList.SelectedItem.ToString, PresetSelected, 9)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    Private Sub Screen10HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen10HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen10HideList.SelectedItem.ToString, PresetSelected, 10)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Last hide slot, 11. Unlike the screen selectors below, it has no safety-screen check, so the
    ''' hide choice is saved for whatever item is committed.
    ''' </summary>
    Private Sub Screen11HideList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen11HideList.SelectionChangeCommitted
        'Save Hide Screen
        SaveScreenHide(Screen11HideList.SelectedItem.ToString, PresetSelected, 11)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Stores the screen choice by its position in the list, not by its text, so the item order in
    ''' each ScreenNList must match the numbering used by IsSafetyScreen and SaveScreenIndex.
    ''' SelectedIndex is converted with CShort because Option Strict forbids implicit narrowing from
    ''' Integer.
    ''' </summary>
    Private Sub Screen0List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen0List.SelectionChangeCommitted
        ' The block applies unless AdvancedProperties is checked and ShowDeveloper is also true.
        ' With a safety index and AdvancedProperties unchecked, the message shows and nothing is
        ' saved. With both checked and ShowDeveloper true, the same index is saved. A non-safety
        ' index is always saved.
        If IsSafetyScreen(CShort(Screen0List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added.", MsgBoxStyle.Information, Title)
            ' Leaving here skips the save, the example text and the refresh, so the stored screen
            ' for slot 0 stays as it was.
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen0List.SelectedIndex), PresetSelected, 0)
        ' Reads the text back through LoadScreenText after the save, so the example shows what is
        ' now stored for slot 0 rather than the list item's own text. Placing this before the save
        ' would show the previous screen.
        Screen0Example.Text = LoadScreenText(PresetSelected, 0)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Same guard, save, preview and refresh sequence as Screen0List, here for slot 1. From this
    ''' slot on, the message also says safety screens cannot be moved.
    ''' </summary>
    Private Sub Screen1List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen1List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen1List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen1List.SelectedIndex), PresetSelected, 1)
        ' The example for slot 1 is loaded after SaveScreenIndex, so it reflects the choice just
        ' stored.
        Screen1Example.Text = LoadScreenText(PresetSelected, 1)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 2 follows the same sequence. The slot number 2 must agree in both the SaveScreenIndex
    ''' and LoadScreenText calls.
    ''' </summary>
    Private Sub Screen2List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen2List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen2List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen2List.SelectedIndex), PresetSelected, 2)
        Screen2Example.Text = LoadScreenText(PresetSelected, 2)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 3. If the index is blocked, Screen3Example keeps its previous text, because the method
    ''' returns before it is updated.
    ''' </summary>
    Private Sub Screen3List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen3List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen3List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen3List.SelectedIndex), PresetSelected, 3)
        Screen3Example.Text = LoadScreenText(PresetSelected, 3)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 4. The guard uses SelectedIndex, so inserting items into the list would shift which
    ''' positions IsSafetyScreen treats as safety screens.
    ''' </summary>
    Private Sub Screen4List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen4List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen4List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen4List.SelectedIndex), PresetSelected, 4)
        Screen4Example.Text = LoadScreenText(PresetSelected, 4)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 5, with the same safety guard and read-back preview.
    ''' </summary>
    Private Sub Screen5List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen5List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen5List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen5List.SelectedIndex), PresetSelected, 5)
        Screen5Example.Text = LoadScreenText(PresetSelected, 5)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 6. The save and the preview both name PresetSelected, so they act on the same preset as
    ''' the refresh that follows.
    ''' </summary>
    Private Sub Screen6List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen6List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen6List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen6List.SelectedIndex), PresetSelected, 6)
        Screen6Example.Text = LoadScreenText(PresetSelected, 6)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 7, with the same sequence as the other screen selectors.
    ''' </summary>
    Private Sub Screen7List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen7List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen7List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen7List.SelectedIndex), PresetSelected, 7)
        Screen7Example.Text = LoadScreenText(PresetSelected, 7)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 8. A blocked choice ends the handler before ChangePreset, so no refresh runs in that
    ''' case.
    ''' </summary>
    Private Sub Screen8List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen8List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen8List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen8List.SelectedIndex), PresetSelected, 8)
        Screen8Example.Text = LoadScreenText(PresetSelected, 8)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 9, with the same guard, save, preview and refresh.
    ''' </summary>
    Private Sub Screen9List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen9List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen9List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen9List.SelectedIndex), PresetSelected, 9)
        Screen9Example.Text = LoadScreenText(PresetSelected, 9)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 10. The slot number appears in both calls, and both must change together if the slot
    ''' changes.
    ''' </summary>
    Private Sub Screen10List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen10List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen10List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen10List.SelectedIndex), PresetSelected, 10)
        Screen10Example.Text = LoadScreenText(PresetSelected, 10)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Slot 11, the last screen selector, matching the last hide slot above.
    ''' </summary>
    Private Sub Screen11List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Screen11List.SelectionChangeCommitted
        If IsSafetyScreen(CShort(Screen11List.SelectedIndex)) And Not (AdvancedProperties.Checked And ShowDeveloper) Then
            MsgBox("Safety Screens cannot be added or moved.", MsgBoxStyle.Information, Title)
            Exit Sub
        End If
        'Save Screen
        SaveScreenIndex(CShort(Screen11List.SelectedIndex), PresetSelected, 11)
        Screen11Example.Text = LoadScreenText(PresetSelected, 11)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The zero entry of the shared fuel table lives in this region but uses the same SaveFuelTable
    ''' call as the ten lists in the fuel region, with key 0.
    ''' </summary>
    Private Sub FuelTable0List_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuelTable0List.SelectionChangeCommitted
        'Save Fuel Table
        SaveFuelTable(FuelTable0List.SelectedItem.ToString, 0)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the maximum automatic current with the trailing False. StartAutoAmpsList below stores
    ''' the starting value separately.
    ''' </summary>
    Private Sub MaxAutoAmpsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxAutoAmpsList.SelectionChangeCommitted
        'Save Max Auto Amps
        SaveMaxAutoAmps(MaxAutoAmpsList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Writes only the starting automatic current. No check against MaxAutoAmpsList is made here.
    ''' </summary>
    Private Sub StartAutoAmpsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartAutoAmpsList.SelectionChangeCommitted
        'Save Start Auto Amps
        SaveStartAutoAmps(StartAutoAmpsList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the automatic-current mode as item text. The two amp values above are not touched.
    ''' </summary>
    Private Sub AutoAmpsModeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoAmpsModeList.SelectionChangeCommitted
        'Save Auto Amps Mode
        SaveAutoAmpsMode(AutoAmpsModeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the beep point from the item text without a preset argument.
    ''' </summary>
    Private Sub BeepAtList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BeepAtList.SelectionChangeCommitted
        'Save Beep At Value
        SaveBeepAt(BeepAtList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Runs on Leave rather than on a selection event because this box takes typed text. Leave
    ''' fires each time focus leaves the box, so the value is normalized, saved and refreshed even
    ''' when the text was not edited.
    ''' </summary>
    Private Sub PackCapacityList_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PackCapacityList.Leave
        ' The local named Val hides the Visual Basic Val function within this method. Parsing goes
        ' through RVal instead.
        Dim Val As Integer
        ' If RVal yields a fractional number, CInt rounds it to an integer with ties to even. A
        ' result beyond Integer range throws OverflowException here, before the clamps below run.
        Val = CInt(RVal(PackCapacityList.Text))
        ' Rounds to the nearest multiple of 5, with halves going up. For example, 1232 gives
        ' 1234.5 / 5 = 246.9, floored to 246, then times 5 is 1230. 1233 gives 1235.5 / 5 = 247.1,
        ' floored to 247, then times 5 is 1235.
        Val = CInt(Int((Val + 2.5) / 5) * 5)
        ' Int floors, so small negatives drop to a lower multiple: for example, -3 becomes -5.
        ' This clamp then raises any negative value to 0.
        If Val < 0 Then Val = 0
        ' 81915 is itself a multiple of 5, so a clamped value still sits on the 5 mAh grid.
        If Val > 81915 Then Val = 81915
        ' Writes the normalized number back with an mAh suffix, such as 1235mAh, so the box shows
        ' the stored form. That suffixed text, not the Integer, is what SavePackCapacity receives.
        PackCapacityList.Text = Format(Val, "0") & "mAh"
        'Save PackCapacity
        SavePackCapacity(PackCapacityList.Text)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the overall current limit as item text. The balance and automatic current limits are
    ''' held in other lists.
    ''' </summary>
    Private Sub MaxAmpsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxAmpsList.SelectionChangeCommitted
        'Save Max Amps
        SaveMaxAmps(MaxAmpsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The discharge timeout is saved separately from CVTimeoutList and RenrafenTimeOutList.
    ''' </summary>
    Private Sub DschTimeOutList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DschTimeOutList.SelectionChangeCommitted
        'Save Dsch Timeout
        SaveDschTimeOut(DschTimeOutList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves this timeout from the item text. No comparison with other timeouts happens here.
    ''' </summary>
    Private Sub RenrafenTimeOutList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenrafenTimeOutList.SelectionChangeCommitted
        'Save Renrafen Timeout
        SaveRenrafenTimeOut(RenrafenTimeOutList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The safety current is one of several safety settings, along with SafetyRenrafenStopList,
    ''' SafetyRenrafenMaxList and SafetyRenrafenDiffList. Each is saved by its own handler.
    ''' </summary>
    Private Sub SafetyRenrafenAmpsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SafetyRenrafenAmpsList.SelectionChangeCommitted
        'Save Safety Renrafen Amps
        SaveSafetyRenrafenAmps(SafetyRenrafenAmpsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the safety stop choice. SafetyRenrafenMaxList and SafetyRenrafenDiffList, further
    ''' down, pass a trailing False, but this call does not.
    ''' </summary>
    Private Sub SafetyRenrafenStopList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SafetyRenrafenStopList.SelectionChangeCommitted
        'Save Safety Renrafen Stop
        SaveSafetyRenrafenStop(SafetyRenrafenStopList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the cell over-voltage limit as item text. No comparison with CellDetectMaxVList is
    ''' made here.
    ''' </summary>
    Private Sub CellOverVoltageList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CellOverVoltageList.SelectionChangeCommitted
        'Save Cell Over Voltage
        SaveCellOverVoltage(CellOverVoltageList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Passes False like the other flagged savers.
    ''' </summary>
    Private Sub PowerModeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerModeList.SelectionChangeCommitted
        'Save PowerMode
        SavePowerMode(PowerModeList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the balance mode with the trailing False. The individual balance values in the Balance
    ''' region keep their stored settings.
    ''' </summary>
    Private Sub BalanceModeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalanceModeList.SelectionChangeCommitted
        'Save BalanceMode
        SaveBalanceMode(BalanceModeList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' A plain text save with no preset argument or flag.
    ''' </summary>
    Private Sub NiCdDetectionList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles NiCdDetectionList.SelectionChangeCommitted
        'Save NiCdDetection
        SaveNiCdDetection(NiCdDetectionList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the item text for this setting. The charge and discharge current lists are not changed
    ''' here.
    ''' </summary>
    Private Sub ErrorAmpsChangeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ErrorAmpsChangeList.SelectionChangeCommitted
        'Save ErrorAmpsChange
        SaveErrorAmpsChange(ErrorAmpsChangeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the termination mode. CVTerminationList and ManualTermList store related but separate
    ''' settings.
    ''' </summary>
    Private Sub TermModeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TermModeList.SelectionChangeCommitted
        'Save TermMode
        SaveTermMode(TermModeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the choice of whether the fuel table is used. The table entries themselves are written
    ''' by the FuelTable lists.
    ''' </summary>
    Private Sub UseFuelList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseFuelList.SelectionChangeCommitted
        'Save UseFuel
        SaveUseFuel(UseFuelList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the custom fuel choice independently of UseFuelList and of the fuel table entries.
    ''' </summary>
    Private Sub CustomFuelList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomFuelList.SelectionChangeCommitted
        'Save CustomFuel
        SaveCustomFuel(CustomFuelList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the discharge mode. DischargeVoltsList and DischargeAmpsList keep their own values.
    ''' </summary>
    Private Sub DischargeModeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DischargeModeList.SelectionChangeCommitted
        'Save DischargeMode
        SaveDischargeMode(DischargeModeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Writes only the profile choice, from the item text.
    ''' </summary>
    Private Sub DischargeProfileList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DischargeProfileList.SelectionChangeCommitted
        'Save DischargeProfile
        SaveDischargeProfile(DischargeProfileList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' A plain save followed by the shared refresh.
    ''' </summary>
    Private Sub ZeroChargeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZeroChargeList.SelectionChangeCommitted
        'Save ZeroCharge
        SaveZeroCharge(ZeroChargeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The other restore value, saved with False. The amp value from LowVoltRestoreAList is stored
    ''' separately.
    ''' </summary>
    Private Sub LowVoltRestoreList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowVoltRestoreList.SelectionChangeCommitted
        'Save LowVoltRestore
        SaveLowVoltRestore(LowVoltRestoreList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the voltage half of the cold-weather pair. ColdWeatherTempList saves the temperature
    ''' with a flag, but this call has none.
    ''' </summary>
    Private Sub ColdWeatherVoltsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColdWeatherVoltsList.SelectionChangeCommitted
        'Save ColdWeatherVolts
        SaveColdWeatherVolts(ColdWeatherVoltsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the safety maximum with the trailing False.
    ''' </summary>
    Private Sub SafetyRenrafenMaxList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SafetyRenrafenMaxList.SelectionChangeCommitted
        'Save SafetyRenrafenMax
        SaveSafetyRenrafenMax(SafetyRenrafenMaxList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the safety difference with False. It is independent of the safety maximum just above.
    ''' </summary>
    Private Sub SafetyRenrafenDiffList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SafetyRenrafenDiffList.SelectionChangeCommitted
        'Save SafetyRenrafenDiff
        SaveSafetyRenrafenDiff(SafetyRenrafenDiffList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves only the chemistry choice. Other settings stay as stored in this handler, whatever
    ''' they were set to under the previous chemistry.
    ''' </summary>
    Private Sub ChemistryList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChemistryList.SelectionChangeCommitted
        'Save Chemistry
        SaveChemistry(ChemistryList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the charge current from the item text. It is not checked against MaxAmpsList here.
    ''' </summary>
    Private Sub ChargeAmpsList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChargeAmpsList.SelectionChangeCommitted
        'Save Charge Amps
        SaveChargeAmps(ChargeAmpsList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the trickle current. TrickleTimeoutList, in the Sets region, stores the timeout
    ''' separately.
    ''' </summary>
    Private Sub TrickleCurrentList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrickleCurrentList.SelectionChangeCommitted
        'Save TrickleCurrent
        SaveTrickleCurrent(TrickleCurrentList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the trickle-only choice with the trailing False.
    ''' </summary>
    Private Sub TrickleOnlyList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrickleOnlyList.SelectionChangeCommitted
        'Save TrickleOnly
        SaveTrickleOnly(TrickleOnlyList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the automatic trickle choice with False. It is independent of TrickleOnlyList.
    ''' </summary>
    Private Sub AutoTrickleList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoTrickleList.SelectionChangeCommitted
        'Save AutoTrickle
        SaveAutoTrickle(AutoTrickleList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the charge-side averaging option with False. FastAvgDschList below is its
    ''' discharge-side counterpart.
    ''' </summary>
    Private Sub FastAvgRenrafenList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastAvgRenrafenList.SelectionChangeCommitted
        'Save FastAvgRenrafen
        SaveFastAvgRenrafen(FastAvgRenrafenList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the discharge-side averaging option with the same trailing False.
    ''' </summary>
    Private Sub FastAvgDschList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles FastAvgDschList.SelectionChangeCommitted
        'Save FastAvgDsch
        SaveFastAvgDsch(FastAvgDschList.SelectedItem.ToString, False)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' A plain text save followed by the shared refresh.
    ''' </summary>
    Private Sub RequireNodesList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles RequireNodesList.SelectionChangeCommitted
        'Save RequireNodes
        SaveRequireNodes(RequireNodesList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves this option from the item text. The discharge settings above are not changed.
    ''' </summary>
    Private Sub StoreRenrafenDschList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles StoreRenrafenDschList.SelectionChangeCommitted
        'Save StoreRenrafenDsch
        SaveStoreRenrafenDsch(StoreRenrafenDschList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' Saves the constant-current/constant-voltage discharge option as item text.
    ''' </summary>
    Private Sub CCCVDschList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCCVDschList.SelectionChangeCommitted
        'Save CCCVDsch
        SaveCCCVDsch(CCCVDschList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
    ''' <summary>
    ''' The last handler in the file, with the same save-then-refresh order. The end-of-discharge
    ''' choice is written before ChangePreset runs.
    ''' </summary>
    Private Sub EndDischargeList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDischargeList.SelectionChangeCommitted
        'Save EndDischarge
        SaveEndDischarge(EndDischargeList.SelectedItem.ToString)
        'Update the screen
        ChangePreset(PresetSelected, True)
    End Sub
#End Region

End Class
