Imports System.IO.Ports ' for serial port
Imports System.Deployment.Application
Imports NordaVo.PortInUse
Imports System.Math


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Clear Colors"

    ''' <summary>
    ''' Removes the highlighted text from every listed control so no field is left looking marked.
    ''' Setting SelectionLength to 0 only drops the highlight. The chosen item and the text stay as
    ''' they are.
    ''' </summary>
    Sub ClearSelectedText()

        ' Each assignment stands alone, so the order of these lines does not matter. A control
        ' that is not named here keeps its highlighted text after this call.
        ChecksumList.SelectionLength = 0
        ' Each assignment needs the named control to be a member of the form with a writable
        ' SelectionLength property. A name that does not exist, or one whose type lacks that
        ' property, stops the form from building.
        ShowValidatedList.SelectionLength = 0
        ' Zero is the only value this method ever writes. A second call made right after the first
        ' therefore leaves every control in the same state as a single call does.
        FrequencyList.SelectionLength = 0
        ' SelectionLength counts characters from the current selection start, so a length of 0
        ' turns the highlight into an empty span at that start point. The method never edits the
        ' text itself.
        Inc5mAList.SelectionLength = 0
        TrickleCurrentList.SelectionLength = 0
        ' No control is tested for Nothing before it is written. If any field here were Nothing,
        ' the method would stop at that assignment with a NullReferenceException, and the controls
        ' after it would keep their highlight.
        VGain2PList.SelectionLength = 0

        ' Lists that take part in preset and discharge handling, plus the twelve Screen lists
        ' numbered 0 to 11.
        CreatedONList.SelectionLength = 0
        ' Only the length of the highlight is written, and SelectionStart is never assigned
        ' anywhere in this method. The method also reads nothing back from any control and keeps
        ' no state of its own.
        VersionList.SelectionLength = 0
        RequireNodesList.SelectionLength = 0
        StoreRenrafenDschList.SelectionLength = 0
        CCCVDschList.SelectionLength = 0
        ' A control with no highlight is left as it was, because giving an empty selection a zero
        ' length changes nothing visible.
        EndDischargeList.SelectionLength = 0
        CoolDownList.SelectionLength = 0
        DischargeModeList.SelectionLength = 0
        DischargeProfileList.SelectionLength = 0
        ' Nothing here loops over the form's Controls collection or over a numbered index. Each
        ' Screen list, from Screen0List to Screen11List, is therefore its own statement rather
        ' than one step in a loop.
        Screen0List.SelectionLength = 0
        Screen1List.SelectionLength = 0
        Screen2List.SelectionLength = 0
        Screen3List.SelectionLength = 0
        Screen4List.SelectionLength = 0
        Screen5List.SelectionLength = 0
        Screen6List.SelectionLength = 0
        Screen7List.SelectionLength = 0
        Screen8List.SelectionLength = 0
        Screen9List.SelectionLength = 0
        Screen10List.SelectionLength = 0
        ' Screen11List is the highest Screen list named. After it the method moves on to pack,
        ' fuel and cell lists, which have no numbered series.
        Screen11List.SelectionLength = 0
        PackCapacityList.SelectionLength = 0
        UseFuelList.SelectionLength = 0
        CustomFuelList.SelectionLength = 0
        CellOverVoltageList.SelectionLength = 0
        ZeroChargeList.SelectionLength = 0
        CellsList.SelectionLength = 0
        StartPacksList.SelectionLength = 0
        LockPresetList.SelectionLength = 0

        ' Charge set-up lists. A new charge setting added to the form needs its own line here too.
        ChemistryList.SelectionLength = 0
        ' The charge set-up group runs to ColdWeatherTempList: eight statements in all, counting
        ' ChemistryList just above.
        OptimizationList.SelectionLength = 0
        MaxAutoRenrafenRateList.SelectionLength = 0
        ChargeAmpsList.SelectionLength = 0
        ChargeVoltsList.SelectionLength = 0
        Add8mVList.SelectionLength = 0
        ColdWeatherVoltsList.SelectionLength = 0
        ColdWeatherTempList.SelectionLength = 0

        ' Low-voltage restore and trickle lists.
        LowVoltRestoreList.SelectionLength = 0
        LowVoltTimeList.SelectionLength = 0
        LowVoltRestoreAList.SelectionLength = 0
        TrickleOnlyList.SelectionLength = 0
        AutoTrickleList.SelectionLength = 0
        FastAvgRenrafenList.SelectionLength = 0
        FastAvgDschList.SelectionLength = 0

        ' Discharge, cycle and beep lists.
        TrickleTimeoutList.SelectionLength = 0
        ' No check of Visible or Enabled comes before any of these assignments. A hidden or
        ' disabled control is therefore written exactly like a visible one.
        DischargeAmpsList.SelectionLength = 0
        DischargeVoltsList.SelectionLength = 0
        CyclesList.SelectionLength = 0
        DschTimeOutList.SelectionLength = 0
        BeepAtList.SelectionLength = 0


        ' Auto-amps lists and the eleven fuel table lists, which run from 0 to 100 in steps of 10.
        AutoAmpsModeList.SelectionLength = 0
        StartAutoAmpsList.SelectionLength = 0
        MaxAutoAmpsList.SelectionLength = 0
        ' The fuel table names step by 10, so the group has (100 - 0) / 10 + 1 = 11 statements,
        ' from FuelTable0List up to FuelTable100List.
        FuelTable0List.SelectionLength = 0
        FuelTable10List.SelectionLength = 0
        FuelTable20List.SelectionLength = 0
        FuelTable30List.SelectionLength = 0
        FuelTable40List.SelectionLength = 0
        FuelTable50List.SelectionLength = 0
        FuelTable60List.SelectionLength = 0
        FuelTable70List.SelectionLength = 0
        FuelTable80List.SelectionLength = 0
        FuelTable90List.SelectionLength = 0
        ' A fuel value that falls between two steps, such as 15 or 95, has no list of its own in
        ' this method. Only multiples of 10 from 0 to 100 are cleared.
        FuelTable100List.SelectionLength = 0

        ' The lists under this line follow the same rule: only the highlight is cleared.
        NiCdDetectionList.SelectionLength = 0
        ErrorAmpsChangeList.SelectionLength = 0
        RenrafenOffsetList.SelectionLength = 0

        ' Balance, cell-limit and cell-detection lists.
        UnbalCellLimitList.SelectionLength = 0
        UnbalAutoCellLimitList.SelectionLength = 0
        VerifyCellsMinutesList.SelectionLength = 0
        StopCellsChangeList.SelectionLength = 0
        AutoDetectMaxVList.SelectionLength = 0
        ' CellDetectMaxVList pairs with CellDetectMinVList a few statements below. Both are
        ' cleared, whichever of the two was last highlighted.
        CellDetectMaxVList.SelectionLength = 0

        ' Balance and safety-charge lists.
        AutoDetectMaxVList.SelectionLength = 0
        CellDetectMinVList.SelectionLength = 0
        BalanceModeList.SelectionLength = 0
        SafetyRenrafenMaxList.SelectionLength = 0
        SafetyRenrafenDiffList.SelectionLength = 0
        SafetyRenrafenAmpsList.SelectionLength = 0
        SafetyRenrafenStopList.SelectionLength = 0
        BalanceSpeed16xList.SelectionLength = 0
        BalanceStartVoltsList.SelectionLength = 0
        ' BalSetPointList through BalAmpsLimitList make a run of five Bal lists. Each is cleared
        ' by the same single assignment, with nothing read from it first.
        BalSetPointList.SelectionLength = 0
        BalChargeList.SelectionLength = 0
        BalDischargeList.SelectionLength = 0
        BalDeadBandList.SelectionLength = 0
        BalAmpsLimitList.SelectionLength = 0
        BalanceCSETList.SelectionLength = 0
        RequireBalanceDoneList.SelectionLength = 0
        ReduceFallbackList.SelectionLength = 0
        ' RequireRenrafenVoltsList is the last of the balance and safety-charge lists. The CV,
        ' termination and timeout lists follow.
        RequireRenrafenVoltsList.SelectionLength = 0

        ' CV, termination, power-mode and timeout lists.
        CVBadPackList.SelectionLength = 0
        CVTimeoutList.SelectionLength = 0
        CVTerminationList.SelectionLength = 0
        ManualTermList.SelectionLength = 0
        PeakDetSkipMinList.SelectionLength = 0
        FallbackVoltsList.SelectionLength = 0
        ' Mode lists such as PowerModeList and TermModeList are handled the same way as the
        ' numeric lists. This method does not tell one kind of list from another.
        PowerModeList.SelectionLength = 0
        TermModeList.SelectionLength = 0
        RenrafenTimeOutList.SelectionLength = 0
        ' MaxAmpsList ends the settings lists. Everything cleared after it is a Screen example box
        ' or a preset row.
        MaxAmpsList.SelectionLength = 0

        ' The Screen example boxes are cleared along with the Screen lists above.
        Screen0Example.SelectionLength = 0
        ' Example boxes match Screen lists by the number in the name: Screen0Example goes with
        ' Screen0List, and so on up to 11. A new screen therefore needs a statement in both
        ' groups.
        Screen1Example.SelectionLength = 0
        Screen2Example.SelectionLength = 0
        Screen3Example.SelectionLength = 0
        Screen4Example.SelectionLength = 0
        Screen5Example.SelectionLength = 0
        Screen6Example.SelectionLength = 0
        Screen7Example.SelectionLength = 0
        Screen8Example.SelectionLength = 0
        Screen9Example.SelectionLength = 0
        Screen10Example.SelectionLength = 0
        Screen11Example.SelectionLength = 0

        ' Each numbered preset has a name box and a show list, and both are cleared together. The
        ' numbered presets run from 1 to 25.
        Preset1NameL1.SelectionLength = 0
        ' The name box is cleared first and the show list second. With 25 numbered presets this
        ' gives 25 × 2 = 50 statements in this group.
        Preset1ShowList.SelectionLength = 0
        ' The same pattern repeats from Preset2 onward. Leaving out either control of a pair would
        ' leave that control highlighted while its partner is cleared.
        Preset2NameL1.SelectionLength = 0
        Preset2ShowList.SelectionLength = 0
        Preset3NameL1.SelectionLength = 0
        Preset3ShowList.SelectionLength = 0
        Preset4NameL1.SelectionLength = 0
        Preset4ShowList.SelectionLength = 0
        Preset5NameL1.SelectionLength = 0
        Preset5ShowList.SelectionLength = 0
        Preset6NameL1.SelectionLength = 0
        Preset6ShowList.SelectionLength = 0
        Preset7NameL1.SelectionLength = 0
        Preset7ShowList.SelectionLength = 0
        Preset8NameL1.SelectionLength = 0
        Preset8ShowList.SelectionLength = 0
        Preset9NameL1.SelectionLength = 0
        Preset9ShowList.SelectionLength = 0
        Preset10NameL1.SelectionLength = 0
        Preset10ShowList.SelectionLength = 0
        Preset11NameL1.SelectionLength = 0
        Preset11ShowList.SelectionLength = 0
        Preset12NameL1.SelectionLength = 0
        Preset12ShowList.SelectionLength = 0
        Preset13NameL1.SelectionLength = 0
        Preset13ShowList.SelectionLength = 0
        Preset14NameL1.SelectionLength = 0
        Preset14ShowList.SelectionLength = 0
        Preset15NameL1.SelectionLength = 0
        Preset15ShowList.SelectionLength = 0
        Preset16NameL1.SelectionLength = 0
        Preset16ShowList.SelectionLength = 0
        Preset17NameL1.SelectionLength = 0
        Preset17ShowList.SelectionLength = 0
        Preset18NameL1.SelectionLength = 0
        Preset18ShowList.SelectionLength = 0
        Preset19NameL1.SelectionLength = 0
        Preset19ShowList.SelectionLength = 0
        Preset20NameL1.SelectionLength = 0
        Preset20ShowList.SelectionLength = 0
        Preset21NameL1.SelectionLength = 0
        Preset21ShowList.SelectionLength = 0
        Preset22NameL1.SelectionLength = 0
        Preset22ShowList.SelectionLength = 0
        Preset23NameL1.SelectionLength = 0
        Preset23ShowList.SelectionLength = 0
        Preset24NameL1.SelectionLength = 0
        Preset24ShowList.SelectionLength = 0
        ' Preset25NameL1 and Preset25ShowList are the last numbered pair that this method clears.
        Preset25NameL1.SelectionLength = 0
        Preset25ShowList.SelectionLength = 0

        ' The T presets run from 1 to 50, twice as many as the numbered presets. Each range needs
        ' its own lines, so adding a preset means adding both its name box and its show list here.
        PresetT1NameL1.SelectionLength = 0
        ' Two statements per T preset give 50 × 2 = 100 statements for PresetT1 through PresetT50,
        ' against 50 statements for the numbered presets.
        PresetT1ShowList.SelectionLength = 0
        ' The T names carry a T before the number. PresetT2NameL1 and Preset2NameL1 are therefore
        ' two distinct controls, and the method clears both.
        PresetT2NameL1.SelectionLength = 0
        PresetT2ShowList.SelectionLength = 0
        PresetT3NameL1.SelectionLength = 0
        PresetT3ShowList.SelectionLength = 0
        PresetT4NameL1.SelectionLength = 0
        PresetT4ShowList.SelectionLength = 0
        PresetT5NameL1.SelectionLength = 0
        PresetT5ShowList.SelectionLength = 0
        PresetT6NameL1.SelectionLength = 0
        PresetT6ShowList.SelectionLength = 0
        PresetT7NameL1.SelectionLength = 0
        PresetT7ShowList.SelectionLength = 0
        PresetT8NameL1.SelectionLength = 0
        PresetT8ShowList.SelectionLength = 0
        PresetT9NameL1.SelectionLength = 0
        PresetT9ShowList.SelectionLength = 0
        PresetT10NameL1.SelectionLength = 0
        PresetT10ShowList.SelectionLength = 0
        PresetT11NameL1.SelectionLength = 0
        PresetT11ShowList.SelectionLength = 0
        PresetT12NameL1.SelectionLength = 0
        PresetT12ShowList.SelectionLength = 0
        PresetT13NameL1.SelectionLength = 0
        PresetT13ShowList.SelectionLength = 0
        PresetT14NameL1.SelectionLength = 0
        PresetT14ShowList.SelectionLength = 0
        PresetT15NameL1.SelectionLength = 0
        PresetT15ShowList.SelectionLength = 0
        PresetT16NameL1.SelectionLength = 0
        PresetT16ShowList.SelectionLength = 0
        PresetT17NameL1.SelectionLength = 0
        PresetT17ShowList.SelectionLength = 0
        PresetT18NameL1.SelectionLength = 0
        PresetT18ShowList.SelectionLength = 0
        PresetT19NameL1.SelectionLength = 0
        PresetT19ShowList.SelectionLength = 0
        PresetT20NameL1.SelectionLength = 0
        PresetT20ShowList.SelectionLength = 0
        PresetT21NameL1.SelectionLength = 0
        PresetT21ShowList.SelectionLength = 0
        PresetT22NameL1.SelectionLength = 0
        PresetT22ShowList.SelectionLength = 0
        PresetT23NameL1.SelectionLength = 0
        PresetT23ShowList.SelectionLength = 0
        PresetT24NameL1.SelectionLength = 0
        PresetT24ShowList.SelectionLength = 0
        PresetT25NameL1.SelectionLength = 0
        PresetT25ShowList.SelectionLength = 0
        ' The second half of the T range, 26 to 50, keeps the same order as the first half: name
        ' box, then show list.
        PresetT26NameL1.SelectionLength = 0
        PresetT26ShowList.SelectionLength = 0
        PresetT27NameL1.SelectionLength = 0
        PresetT27ShowList.SelectionLength = 0
        PresetT28NameL1.SelectionLength = 0
        PresetT28ShowList.SelectionLength = 0
        PresetT29NameL1.SelectionLength = 0
        PresetT29ShowList.SelectionLength = 0
        PresetT30NameL1.SelectionLength = 0
        PresetT30ShowList.SelectionLength = 0
        PresetT31NameL1.SelectionLength = 0
        PresetT31ShowList.SelectionLength = 0
        PresetT32NameL1.SelectionLength = 0
        PresetT32ShowList.SelectionLength = 0
        PresetT33NameL1.SelectionLength = 0
        PresetT33ShowList.SelectionLength = 0
        PresetT34NameL1.SelectionLength = 0
        PresetT34ShowList.SelectionLength = 0
        PresetT35NameL1.SelectionLength = 0
        PresetT35ShowList.SelectionLength = 0
        PresetT36NameL1.SelectionLength = 0
        PresetT36ShowList.SelectionLength = 0
        PresetT37NameL1.SelectionLength = 0
        PresetT37ShowList.SelectionLength = 0
        PresetT38NameL1.SelectionLength = 0
        PresetT38ShowList.SelectionLength = 0
        PresetT39NameL1.SelectionLength = 0
        PresetT39ShowList.SelectionLength = 0
        PresetT40NameL1.SelectionLength = 0
        PresetT40ShowList.SelectionLength = 0
        PresetT41NameL1.SelectionLength = 0
        PresetT41ShowList.SelectionLength = 0
        PresetT42NameL1.SelectionLength = 0
        PresetT42ShowList.SelectionLength = 0
        PresetT43NameL1.SelectionLength = 0
        PresetT43ShowList.SelectionLength = 0
        PresetT44NameL1.SelectionLength = 0
        PresetT44ShowList.SelectionLength = 0
        PresetT45NameL1.SelectionLength = 0
        PresetT45ShowList.SelectionLength = 0
        PresetT46NameL1.SelectionLength = 0
        PresetT46ShowList.SelectionLength = 0
        PresetT47NameL1.SelectionLength = 0
        PresetT47ShowList.SelectionLength = 0
        PresetT48NameL1.SelectionLength = 0
        PresetT48ShowList.SelectionLength = 0
        PresetT49NameL1.SelectionLength = 0
        PresetT49ShowList.SelectionLength = 0
        ' PresetT50 is the final pair. Once its show list is cleared, the method returns with no
        ' value and no other effect.
        PresetT50NameL1.SelectionLength = 0
        PresetT50ShowList.SelectionLength = 0

    End Sub

#End Region


#Region "Process Preset Change"

    ''' <summary>
    ''' Runs only when the user commits a new pick in this list. Selections set in code do not raise
    ''' SelectionChangeCommitted, so the reload below cannot trigger this handler again.
    ''' </summary>
    Private Sub Preset1ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset1ShowList.SelectionChangeCommitted

        ' The preset number comes from PresetSelected, not from which show list raised the event.
        ' The choice is therefore stored under whatever preset is currently selected. SelectedItem
        ' must be set, because a Nothing item would throw on ToString.
        SavePresetShow(PresetSelected, Preset1ShowList.SelectedItem.ToString)
        ' The reload runs after the save, so it happens only once the new show choice has been
        ' handed to SavePresetShow. Swapping these two lines would reload before the save.
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' Same save-then-reload steps as Preset1ShowList, keyed by PresetSelected.
    ''' </summary>
    Private Sub Preset2ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset2ShowList.SelectionChangeCommitted

        ' The save is keyed by PresetSelected. A pick in Preset2ShowList made while preset 7 is
        ' selected is stored under 7, not under 2.
        SavePresetShow(PresetSelected, Preset2ShowList.SelectedItem.ToString)
        ' PresetSelected is read again for this call, after SavePresetShow returns. The reload
        ' uses whatever value PresetSelected holds at that moment.
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' Same save-then-reload steps as Preset1ShowList, keyed by PresetSelected.
    ''' </summary>
    Private Sub Preset3ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset3ShowList.SelectionChangeCommitted

        ' Suppose PresetSelected is 12. A pick in Preset3ShowList becomes SavePresetShow(12, item
        ' text) and then ChangePreset(12, True). The 3 in the list name never reaches either call.
        SavePresetShow(PresetSelected, Preset3ShowList.SelectedItem.ToString)
        ' If SavePresetShow throws, this call is never reached. A failed save is therefore not
        ' followed by a reload.
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' A Handles clause must name a WithEvents control of the form. This clause and the control
    ''' have to be renamed together, or the form stops building.
    ''' </summary>
    Private Sub Preset4ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset4ShowList.SelectionChangeCommitted

        ' The sender and e parameters are not used. Because the list is named directly, this body
        ' always reads Preset4ShowList, whatever control raised the event.
        SavePresetShow(PresetSelected, Preset4ShowList.SelectedItem.ToString)
        ' The second argument is the literal True. Every handler in this region passes True; none
        ' passes False.
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' The Handles clause ties each handler to exactly one list. A commit in Preset5ShowList runs
    ''' this method and no other handler shown here.
    ''' </summary>
    Private Sub Preset5ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5ShowList.SelectionChangeCommitted

        ' ToString gives the item's text form. For a String item this is the string itself; for an
        ' item of another type it is whatever that type's ToString returns.
        SavePresetShow(PresetSelected, Preset5ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset6ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6ShowList.SelectionChangeCommitted

        ' Nothing here compares the new item with an earlier one. Whenever this event is raised,
        ' both calls run.
        SavePresetShow(PresetSelected, Preset6ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset7ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset7ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' Like every handler in this region, this one runs on the form's UI thread. The save and the
    ''' reload both finish before the form handles further user input.
    ''' </summary>
    Private Sub Preset8ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset8ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset9ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset9ShowList.SelectedItem.ToString)
        ' The save and the reload get the same preset number only while SavePresetShow leaves
        ' PresetSelected unchanged.
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset10ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset10ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' The handlers for numbered presets 2 to 25 differ only in the list they read. Any change to
    ''' these steps has to be repeated in every one of them.
    ''' </summary>
    Private Sub Preset11ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11ShowList.SelectionChangeCommitted

        ' Two commits in different show lists, say Preset11ShowList and then PresetT40ShowList,
        ' both save under the same PresetSelected key, one after the other.
        SavePresetShow(PresetSelected, Preset11ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset12ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12ShowList.SelectionChangeCommitted

        ' If Preset12ShowList has no selected item, the ToString call fails before SavePresetShow
        ' is entered. Nothing is then saved and nothing is reloaded.
        SavePresetShow(PresetSelected, Preset12ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset13ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset13ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' The method is Private. It can be reached only through the Handles wiring or from other code
    ''' inside MainForm.
    ''' </summary>
    Private Sub Preset14ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset14ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset15ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15ShowList.SelectionChangeCommitted

        ' What gets passed is the item's text, not its index. Two items in this list with the same
        ' text are therefore indistinguishable to SavePresetShow.
        SavePresetShow(PresetSelected, Preset15ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset16ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset16ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset17ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17ShowList.SelectionChangeCommitted

        ' SavePresetShow always receives a String here, whatever type the items in
        ' Preset17ShowList have.
        SavePresetShow(PresetSelected, Preset17ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset18ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset18ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset19ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset19ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset20ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset20ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset21ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21ShowList.SelectionChangeCommitted

        ' With PresetSelected = 21 this becomes SavePresetShow(21, item text), which matches the
        ' list number only by chance. With PresetSelected = 4, the same pick is stored under 4.
        SavePresetShow(PresetSelected, Preset21ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset22ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset22ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset23ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset23ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub Preset24ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, Preset24ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' This is the last numbered preset handler. The T preset handlers follow.
    ''' </summary>
    Private Sub Preset25ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25ShowList.SelectionChangeCommitted

        ' The steps are the same as for every numbered show list: read the chosen item's text,
        ' save it under PresetSelected, then reload.
        SavePresetShow(PresetSelected, Preset25ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' The T presets follow the same steps as the numbered ones. The stored choice still goes under
    ''' PresetSelected, so a T list and a numbered list both write to the selected preset.
    ''' </summary>
    Private Sub PresetT1ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1ShowList.SelectionChangeCommitted

        ' SelectedItem must be set here as well, because ToString on a Nothing item throws.
        SavePresetShow(PresetSelected, PresetT1ShowList.SelectedItem.ToString)
        ' The reload comes after the save for the same reason as in the numbered preset handlers.
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' PresetT2ShowList is a separate control from Preset2ShowList and has its own handler. Both
    ''' end up writing under PresetSelected.
    ''' </summary>
    Private Sub PresetT2ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT2ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT3ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3ShowList.SelectionChangeCommitted

        ' A commit in PresetT3ShowList while PresetSelected is 30 calls SavePresetShow(30, item
        ' text) and then ChangePreset(30, True).
        SavePresetShow(PresetSelected, PresetT3ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT4ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT4ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' Handles binds this method to PresetT5ShowList alone. If that control were removed from the
    ''' form, this clause would stop the form from building.
    ''' </summary>
    Private Sub PresetT5ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT5ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT6ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6ShowList.SelectionChangeCommitted

        ' The sender is ignored here too. The text always comes from PresetT6ShowList, by name.
        SavePresetShow(PresetSelected, PresetT6ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT7ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT7ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT8ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8ShowList.SelectionChangeCommitted

        ' The list is named directly instead of being reached through sender. Copying this handler
        ' for a new list therefore means changing the list name in both the Handles clause and
        ' this call.
        SavePresetShow(PresetSelected, PresetT8ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT9ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT9ShowList.SelectedItem.ToString)
        ' An exception thrown by ChangePreset does not undo the save made just before it. The two
        ' calls do not succeed or fail as a pair.
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT10ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT10ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT11ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT11ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT12ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT12ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT13ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13ShowList.SelectionChangeCommitted

        ' ToString is called on the object held in SelectedItem, so the saved text is the item's
        ' own text form, not the list's Text property.
        SavePresetShow(PresetSelected, PresetT13ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT14ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT14ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT15ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT15ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT16ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT16ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT17ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT17ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT18ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT18ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT19ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT19ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT19ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT20ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT20ShowList.SelectionChangeCommitted

        ' A pick in PresetT20ShowList with PresetSelected = 20 gives SavePresetShow(20, item
        ' text). The matching numbers come from the selected preset, not from the list.
        SavePresetShow(PresetSelected, PresetT20ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT21ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT21ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT21ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT22ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT22ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT22ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT23ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT23ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT23ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT24ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT24ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT24ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT25ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT25ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT25ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub


    ''' <summary>
    ''' The handlers for T presets 26 to 50 repeat the same two calls.
    ''' </summary>
    Private Sub PresetT26ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT26ShowList.SelectionChangeCommitted

        ' Like each handler below it, this one passes the same PresetSelected to both calls. A T
        ' list saves under one preset and reloads another only if SavePresetShow changes
        ' PresetSelected.
        SavePresetShow(PresetSelected, PresetT26ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT27ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT27ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT27ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT28ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT28ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT28ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT29ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT29ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT29ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT30ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT30ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT30ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub

    Private Sub PresetT31ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT31ShowList.SelectionChangeCommitted

        ' As in the numbered handlers, an empty selection in PresetT31ShowList fails at ToString,
        ' so neither the save nor the reload takes place.
        SavePresetShow(PresetSelected, PresetT31ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    ''' <summary>
    ''' No blank line separates this handler from the one above. Layout has no effect, because each
    ''' Sub is bound by its own Handles clause.
    ''' </summary>
    Private Sub PresetT32ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT32ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT32ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT33ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT33ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT33ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT34ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT34ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT34ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT35ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT35ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT35ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT36ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT36ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT36ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT37ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT37ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT37ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT38ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT38ShowList.SelectionChangeCommitted

        ' The save comes first and the reload second. The order rests only on statement order;
        ' nothing else enforces it.
        SavePresetShow(PresetSelected, PresetT38ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT39ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT39ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT39ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT40ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT40ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT40ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT41ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT41ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT41ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT42ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT42ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT42ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT43ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT43ShowList.SelectionChangeCommitted

        ' PresetSelected is read twice in this handler, once for each call, rather than stored
        ' once in a local variable.
        SavePresetShow(PresetSelected, PresetT43ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT44ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT44ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT44ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT45ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT45ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT45ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT46ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT46ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT46ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT47ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT47ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT47ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT48ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT48ShowList.SelectionChangeCommitted

        ' Committing in PresetT48ShowList twice in a row runs the save and the reload twice, each
        ' time under the current PresetSelected.
        SavePresetShow(PresetSelected, PresetT48ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    Private Sub PresetT49ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT49ShowList.SelectionChangeCommitted

        SavePresetShow(PresetSelected, PresetT49ShowList.SelectedItem.ToString)
        ChangePreset(PresetSelected, True)

    End Sub
    ''' <summary>
    ''' This is the last T preset handler. A new preset list needs its own handler with the same two
    ''' calls, in the same order.
    ''' </summary>
    Private Sub PresetT50ShowList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT50ShowList.SelectionChangeCommitted

        ' The last T list follows the same rule: a commit with no selected item stops at ToString,
        ' before any save.
        SavePresetShow(PresetSelected, PresetT50ShowList.SelectedItem.ToString)
        ' With PresetSelected = 50 this runs as ChangePreset(50, True), whichever show list raised
        ' the event.
        ChangePreset(PresetSelected, True)

    End Sub

    ''' <summary>
    ''' Unlike the show lists, a checksum pick saves nothing through SavePresetShow. It only reloads
    ''' the selected preset.
    ''' </summary>
    Private Sub ChecksumList_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChecksumList.SelectionChangeCommitted

        ' PresetSelected is passed unchanged, so the preset that is reloaded is the one already
        ' selected.
        ChangePreset(PresetSelected, True)

    End Sub

#End Region


End Class
