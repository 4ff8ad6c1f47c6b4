' Shows information popups for the preset editor's labels, and lets the user reorder the twelve
' screens of the selected preset and the presets themselves. Screen reordering is driven by mouse
' events on the Screen0Number to Screen11Number controls: MouseDown records the source row in
' MoveScreenFrom, MouseMove highlights the row under the pointer, and MouseUp turns the vertical
' drag distance into a target row and calls MoveScreens. MoveScreens and MovePresets use the same
' technique: copy the data into a working array, permute it using scratch slots at both ends,
' write it back, then call LoadAllPresets(True, True). Between drags MoveScreenFrom holds a
' negative sentinel, and the drag routines check it before doing anything.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Screens"
#End Region

#Region "Presets"
#End Region

#Region "Help Popups"

    ''' <summary>
    ''' Each label popup shows a fixed message. Title is spliced into the text where the device name
    ''' appears and is also the message box caption.
    ''' </summary>
    Private Sub Inc5mALabel_Click(sender As System.Object, e As System.EventArgs) Handles Inc5mALabel.Click
        MsgBox("Increment 5mA sets the resolution for setting charge current on the " & Title & " when below 1 amp.  This should be set to yes for small pack presets.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ChargeVoltsLabel_Click(sender As System.Object, e As System.EventArgs) Handles ChargeVoltsLabel.Click
        MsgBox("Charge Voltage Set Point sets the desired cell voltage for Lithium and Lead acid charging.  This value can be reduced to under charge a pack, or raised to over charge a pack.  The maximum cell voltage in the safety section should be changed also.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Add8mVLabel_Click(sender As System.Object, e As System.EventArgs) Handles Add8mVLabel.Click
        MsgBox("Lithium Cells tend to drop off a few mV after charging stops.  Adding an 8mV offset allows the cells to drop off close to the charge set point voltage.  When enabled, the drop off is proportionally delayed 8 min to prevent overcharging a pack on top off.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ChargeAmpsLabel_Click(sender As System.Object, e As System.EventArgs) Handles ChargeAmpsLabel.Click
        MsgBox("Charge Amps sets the manual charge current.  This setting can also be changed on the " & Title & " LCD.  The manual amps are used for the constant current portion of the charge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub TrickleTimeoutLabel_Click(sender As System.Object, e As System.EventArgs) Handles TrickleTimeoutLabel.Click
        MsgBox("Trickle Timeout sets the time limit for a trickle charge.  The ideal time is 24 hours.  For Lead Acid: This timeout sets how long to finish the cells by a slight overcharge.  Finishing is very important for lead acid because it removes the sulfides from the plates that build up from a deep discharge.  For NiCd/NiMH:  This timeout allows the cells to balance to full charge.  The weaker cells will overcharge at a slow enough rate that they are not damaged and the stronger cells will catch up an fully charge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CellDetectMaxVLabel_Click(sender As System.Object, e As System.EventArgs) Handles CellDetectMaxVLabel.Click
        MsgBox("Cell Detection Max Voltage sets what voltage to use when counting cells.  This value should be slightly higher than the charge voltage.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub AutoDetectMaxVLabel_Click(sender As System.Object, e As System.EventArgs) Handles AutoDetectMaxVLabel.Click
        MsgBox("Cell Detection Max Voltage sets what voltage to use when counting cells in Automatic count mode.  This value should be slightly higher than the charge voltage.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CellDetectMinVLabel_Click(sender As System.Object, e As System.EventArgs) Handles CellDetectMinVLabel.Click
        MsgBox("Cell Detection Min Voltage sets what voltage to use when counting cells.  This value sets the minimum allow voltage for a fixed cell count.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub StopCellsChangeLabel_Click(sender As System.Object, e As System.EventArgs) Handles StopCellsChangeLabel.Click
        MsgBox("Stop Cells Changed will stop the " & Title & " if the cell count changes.  It is normal for NiCd/NiMH to change count, because they can be discharged very low.  Lithium should never continue charging if the cell count changes.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub VerifyCellsMinutesLabel_Click(sender As System.Object, e As System.EventArgs) Handles VerifyCellsMinutesLabel.Click
        MsgBox("Verify Cells Minutes sets how many minutes into the charge to verify the cell count.  The time should be long enough to allow the pack to recover from an over discharge.  Typical time is 3 min.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub UnbalCellLimitLabel_Click(sender As System.Object, e As System.EventArgs) Handles UnbalCellLimitLabel.Click
        MsgBox("Unbalanced Cell Limit sets the maximum allowed unbalanced cell count.  Packs with more cells have are more likely to be miscounted.  Also, damaged cells in larger lithium packs are more likely to cause a fire condition.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub UnbalAutoCellLimitLabel_Click(sender As System.Object, e As System.EventArgs) Handles UnbalAutoCellLimitLabel.Click
        MsgBox("Unbalanced Auto Cell Limit sets the maximum allowed unbalanced cells to be auto counted.  Packs with more cells have are more likely to be miscounted.  Also, damaged cells in larger lithium packs are more likely to cause a fire condition.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CellsLabel_Click(sender As System.Object, e As System.EventArgs) Handles CellsLabel.Click
        MsgBox("Cells can be auto or fixed.  If the cell count is fixed, only packs that verify this count can be charged.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub StartPacksLabel_Click(sender As System.Object, e As System.EventArgs) Handles StartPacksLabel.Click
        MsgBox("Sets the number of parallel packs to start with.  This number can be changed at the charger when starting a charge/discharge.  However, it can only be saved using the PC software.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub LowVoltRestoreALabel_Click(sender As System.Object, e As System.EventArgs) Handles LowVoltRestoreALabel.Click
        MsgBox("Low Voltage Restore Amps sets what current to use for low voltage restore.  Over discharged cells can be dangerous, so this setting should be set to 1/4 capacity or 500mA for most applications.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ZeroChargeLabel_Click(sender As System.Object, e As System.EventArgs) Handles ZeroChargeLabel.Click
        MsgBox("Allow 0 Volt charging is only for NiCd/NiMH packs.  It allows the " & Title & " to boost the voltage in the pack and then count the cells at the verify minutes time.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub LowVoltRestoreLabel_Click(sender As System.Object, e As System.EventArgs) Handles LowVoltRestoreLabel.Click
        MsgBox("Low Volt Restore Voltage sets what voltage is considered too low for a cell.  Lithium cells typically are 3.00V while A123 cells are 2.00V.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub LowVoltTimeLabel_Click(sender As System.Object, e As System.EventArgs) Handles LowVoltTimeLabel.Click
        MsgBox("Low Volt Restore Timeout sets the maximum time to spend in low voltage restore.  If a cell is damaged from a low voltage discharge, it will self discharge and never go over the low voltage restore point.  Packs that don't restore in this time should be discarded or have the bad cell replaced.  A typical value is 3 minutes.  Setting to none will prevent charging undervoltage packs.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub VersionLabel_Click(sender As System.Object, e As System.EventArgs) Handles VersionLabel.Click
        MsgBox("Version sets firmware compatibility for this preset.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CreatedONLabel_Click(sender As System.Object, e As System.EventArgs) Handles CreatedONLabel.Click
        MsgBox("Created ON sets what hardware this preset is designed to run on.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ShowValidatedLabel_Click(sender As System.Object, e As System.EventArgs) Handles ShowValidatedLabel.Click
        MsgBox("Validated means that the " & Title & " has pased the safety check validation procedure and can be run on the " & Title & ".", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ChecksumLabel_Click(sender As System.Object, e As System.EventArgs) Handles ChecksumLabel.Click
        MsgBox("Checksum shows that the preset has valid data.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ChemistryLabel_Click(sender As System.Object, e As System.EventArgs) Handles ChemistryLabel.Click
        MsgBox("Chemistry identifies what this preset is supposed to charge.  It doesn't change any charge parameters.  When chemistry is changed, all the other chemistry related parameters in the preset need to be changed also.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub LockPresetLabel_Click(sender As System.Object, e As System.EventArgs) Handles LockPresetLabel.Click
        MsgBox("Lock Preset prevents any changed from being made on the " & Title & " or on the PC software.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub OptimizationLabel_Click(sender As System.Object, e As System.EventArgs) Handles OptimizationLabel.Click
        MsgBox("Optimization is for information purposes only.  It doesn't change any settings on the preset.", MsgBoxStyle.Information, Title)
    End Sub

    ''' <summary>
    ''' The screen example popups ask LoadScreenHelp for the text of the given 0-based screen index
    ''' within PresetSelected. The message therefore follows whatever screen currently sits at that
    ''' position, and it changes after a reorder or a preset change.
    ''' </summary>
    Private Sub Screen0Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen0Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 0), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen1Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen1Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 1), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen2Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen2Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 2), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen3Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen3Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 3), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen4Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen4Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 4), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen5Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen5Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 5), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen6Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen6Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 6), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen7Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen7Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 7), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen8Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen8Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 8), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen9Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen9Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 9), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen10Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen10Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 10), MsgBoxStyle.Information, Title)
    End Sub

    Private Sub Screen11Example_Click(sender As System.Object, e As System.EventArgs) Handles Screen11Example.Click
        MsgBox(LoadScreenHelp(PresetSelected, 11), MsgBoxStyle.Information, Title)
    End Sub

    ''' <summary>
    ''' Like the other label handlers, this only informs the user and changes no setting.
    ''' </summary>
    Private Sub AutoTrickleLabel_Click(sender As System.Object, e As System.EventArgs) Handles AutoTrickleLabel.Click
        MsgBox("Set the trickle charge current at 1/20th the fast charge current.", MsgBoxStyle.Information, Title)
    End Sub
#End Region

#Region "Screens"

    Sub CopyScreensToArray()
        For I As Short = 0 To 11
            ScreenArray(I + 1) = LoadScreenVal(PresetSelected, I)
            HideScreenArray(I + 1) = LoadScreenHideVal(PresetSelected, I)
        Next
    End Sub

    ''' <summary>
    ''' Inverse of CopyScreensToArray: slots 1 to 12 are written back as screens 0 to 11 of
    ''' PresetSelected. Scratch slots 0 and 13 are never written back, so whatever the shuffle
    ''' leaves there is discarded.
    ''' </summary>
    Sub CopyArrayToScreens()
        For I As Short = 0 To 11
            SaveScreenVal(ScreenArray(I + 1), PresetSelected, I)
            SaveScreenHideVal(HideScreenArray(I + 1), PresetSelected, I)
        Next
    End Sub

    ''' <summary>
    ''' Moves the screen at 0-based index MoveFrom to index MoveTo and shifts the screens between
    ''' them one place toward the gap. It does nothing when the indices are equal, when either is
    ''' outside 0 to 11, or when LoadScreenSafety returns True for the destination index. Only the
    ''' destination is checked that way; the source is not.
    ''' </summary>
    Sub MoveScreens(MoveFrom As Short, MoveTo As Short)
        If MoveFrom = MoveTo Then Return
        If MoveFrom < 0 Then Return
        If MoveTo < 0 Then Return
        If MoveFrom > 11 Then Return
        If MoveTo > 11 Then Return
        If LoadScreenSafety(PresetSelected, MoveTo) Then Return

        ' Moving toward the top takes three passes. First, slots MoveTo + 1 to 12 shift up one,
        ' spilling into scratch slot 13. Next, the moved screen is copied into the opened slot.
        ' Last, the entries after its old position shift down one. Example MoveFrom = 5, MoveTo =
        ' 2: slots 1 to 12 start as s0..s11 and end as s0, s1, s5, s2, s3, s4, s6..s11.
        If MoveTo < MoveFrom Then
            'Move screens down
            CopyScreensToArray()
            ' Runs from the top down so that each slot is copied upward before it is overwritten.
            For I As Short = 11 To MoveTo Step -1
                ScreenArray(I + 2) = ScreenArray(I + 1)
                HideScreenArray(I + 2) = HideScreenArray(I + 1)
            Next
            ' The first shift moved the source screen one slot higher, so its index is bumped to
            ' follow it.
            MoveFrom += 1
            ScreenArray(MoveTo + 1) = ScreenArray(MoveFrom + 1)
            HideScreenArray(MoveTo + 1) = HideScreenArray(MoveFrom + 1)
            ' Closes the gap at the source's shifted position. Slot 13 supplies the last value and
            ' stays behind as leftover scratch.
            For I As Short = MoveFrom To 11
                ScreenArray(I + 1) = ScreenArray(I + 2)
                HideScreenArray(I + 1) = HideScreenArray(I + 2)
            Next
            ' Only the fully permuted array is written back, so the stored screens never see a
            ' half-shifted order.
            CopyArrayToScreens()
            LoadAllPresets(True, True)
        ElseIf MoveTo > MoveFrom Then
            'Move screens up
            CopyScreensToArray()
            ' Moving toward the bottom mirrors the other branch. Slots 1 to MoveTo + 1 shift down
            ' one, with slot 1 going into scratch slot 0, and the ascending loop reads each slot
            ' before overwriting it. Example MoveFrom = 2, MoveTo = 5: slots 1 to 7 start as
            ' s0..s6 and end as s0, s1, s3, s4, s5, s2, s6.
            For I As Short = 0 To MoveTo
                ScreenArray(I) = ScreenArray(I + 1)
                HideScreenArray(I) = HideScreenArray(I + 1)
            Next
            ' The downward shift moved the source screen one slot lower, so the index follows it.
            MoveFrom -= 1
            ScreenArray(MoveTo + 1) = ScreenArray(MoveFrom + 1)
            HideScreenArray(MoveTo + 1) = HideScreenArray(MoveFrom + 1)
            ' Runs downward so that slots 1 to MoveFrom + 1 are restored from the copies one slot
            ' below. The last step reloads slot 1 from scratch slot 0.
            For I As Short = MoveFrom To 0 Step -1
                ScreenArray(I + 1) = ScreenArray(I)
                HideScreenArray(I + 1) = HideScreenArray(I)
            Next
            ' Writes the reordered screens back and reloads, exactly as the other branch does.
            CopyArrayToScreens()
            LoadAllPresets(True, True)
        End If
    End Sub

    ''' <summary>
    ''' Gives focus to the example control for a 0-based screen index. Values outside 0 to 11 match
    ''' no case and do nothing. ScreenMove uses this to mark the row a dragged screen would land on.
    ''' </summary>
    Sub SelectScreen(ScreenNum As Short)
        Select Case ScreenNum
            Case 0
                Screen0Example.Select()
            Case 1
                Screen1Example.Select()
            Case 2
                Screen2Example.Select()
            Case 3
                Screen3Example.Select()
            Case 4
                Screen4Example.Select()
            Case 5
                Screen5Example.Select()
            Case 6
                Screen6Example.Select()
            Case 7
                Screen7Example.Select()
            Case 8
                Screen8Example.Select()
            Case 9
                Screen9Example.Select()
            Case 10
                Screen10Example.Select()
            Case 11
                Screen11Example.Select()
        End Select
    End Sub

    ''' <summary>
    ''' Finishes a drag that began on a screen number control. Windows Forms captures the mouse on
    ''' button press, so Y is relative to the control that received MouseDown, and every 50 pixels
    ''' of vertical travel counts as one row. The drop is ignored if no drag is active or if the
    ''' pointer has left the horizontal band from 0 to Screens.Width - 35.
    ''' </summary>
    Sub ScreenDrop(X As Integer, Y As Integer, ScreenNum As Short)
        If X >= 0 And X <= Screens.Width - 35 And MoveScreenFrom >= 0 Then
            ' Y / 50 is floating division and Int floors it, so upward drags round away from zero.
            ' From row 3, Y = 120 gives Int(2.4) = 2 and target row 5. Y = -30 gives Int(-0.6) =
            ' -1 and target row 2.
            Dim MoveAmount As Integer = Int(Y / 50)
            MoveScreenTo = MoveScreenFrom + MoveAmount
            ' Targets past either end are dropped here before MoveScreens is reached.
            If MoveScreenTo >= 0 And MoveScreenTo <= 11 Then
                MoveScreens(MoveScreenFrom, MoveScreenTo)
            End If
        End If
        ' The sentinel is reset on every release, including ignored drops, so later moves and
        ' releases without a new MouseDown do nothing.
        MoveScreenFrom = -1000
    End Sub

    ''' <summary>
    ''' Gives live feedback during a drag. It computes the same target row as ScreenDrop and selects
    ''' that row's example control, so the user sees where the screen would land.
    ''' </summary>
    Sub ScreenMove(X As Integer, Y As Integer)
        Dim Value As Integer = 0

        ' When no drag is active, Value stays 0, but the first case below exits before Value is
        ' used.
        If MoveScreenFrom >= 0 Then Value = MoveScreenFrom + Int(Y / 50)

        ' Select Case True takes the first case whose condition holds, so these checks act as
        ' ordered early exits. Only a valid row inside the horizontal band reaches Case Else.
        Select Case True
            Case MoveScreenFrom < 0
                Exit Sub
            Case Value < 0
                Exit Sub
            Case Value > 11
                Exit Sub
            Case X < 0 Or X > Screens.Width - 35
                Exit Sub
            Case Else
                SelectScreen(Value)
                ' Repaints the Screens container so the new selection shows while the mouse is
                ' still moving.
                Screens.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Each ScreenNNumber control starts a drag from row N on MouseDown, finishes it on MouseUp and
    ''' tracks it on MouseMove. The twelve sets of handlers differ only in that index.
    ''' </summary>
    Private Sub Screen0Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen0Number.MouseDown
        MoveScreenFrom = 0
    End Sub

    Private Sub Screen0Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen0Number.MouseUp
        ScreenDrop(e.X, e.Y, 0)
    End Sub

    ''' <summary>
    ''' MouseMove also fires with no button held, but ScreenMove ignores it while MoveScreenFrom is
    ''' negative.
    ''' </summary>
    Private Sub Screen0Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen0Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen1Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen1Number.MouseDown
        MoveScreenFrom = 1
    End Sub

    Private Sub Screen1Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen1Number.MouseUp
        ScreenDrop(e.X, e.Y, 1)
    End Sub

    Private Sub Screen1Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen1Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen2Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen2Number.MouseDown
        MoveScreenFrom = 2
    End Sub

    Private Sub Screen2Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen2Number.MouseUp
        ScreenDrop(e.X, e.Y, 2)
    End Sub

    Private Sub Screen2Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen2Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen3Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen3Number.MouseDown
        MoveScreenFrom = 3
    End Sub

    Private Sub Screen3Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen3Number.MouseUp
        ScreenDrop(e.X, e.Y, 3)
    End Sub

    Private Sub Screen3Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen3Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen4Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen4Number.MouseDown
        MoveScreenFrom = 4
    End Sub

    Private Sub Screen4Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen4Number.MouseUp
        ScreenDrop(e.X, e.Y, 4)
    End Sub

    Private Sub Screen4Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen4Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen5Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen5Number.MouseDown
        MoveScreenFrom = 5
    End Sub

    Private Sub Screen5Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen5Number.MouseUp
        ScreenDrop(e.X, e.Y, 5)
    End Sub

    Private Sub Screen5Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen5Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen6Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen6Number.MouseDown
        MoveScreenFrom = 6
    End Sub

    Private Sub Screen6Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen6Number.MouseUp
        ScreenDrop(e.X, e.Y, 6)
    End Sub

    Private Sub Screen6Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen6Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen7Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen7Number.MouseDown
        MoveScreenFrom = 7
    End Sub

    Private Sub Screen7Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen7Number.MouseUp
        ScreenDrop(e.X, e.Y, 7)
    End Sub

    Private Sub Screen7Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen7Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen8Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen8Number.MouseDown
        MoveScreenFrom = 8
    End Sub

    Private Sub Screen8Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen8Number.MouseUp
        ScreenDrop(e.X, e.Y, 8)
    End Sub

    Private Sub Screen8Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen8Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen9Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen9Number.MouseDown
        MoveScreenFrom = 9
    End Sub

    Private Sub Screen9Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen9Number.MouseUp
        ScreenDrop(e.X, e.Y, 9)
    End Sub

    Private Sub Screen9Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen9Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    Private Sub Screen10Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen10Number.MouseDown
        MoveScreenFrom = 10
    End Sub

    Private Sub Screen10Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen10Number.MouseUp
        ScreenDrop(e.X, e.Y, 10)
    End Sub

    Private Sub Screen10Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen10Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Row 11 is the last valid source, so dragging it downward only produces targets above 11,
    ''' which ScreenMove and ScreenDrop reject.
    ''' </summary>
    Private Sub Screen11Number_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen11Number.MouseDown
        MoveScreenFrom = 11
    End Sub

    Private Sub Screen11Number_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen11Number.MouseUp
        ScreenDrop(e.X, e.Y, 11)
    End Sub

    Private Sub Screen11Number_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Screen11Number.MouseMove
        ScreenMove(e.X, e.Y)
    End Sub
#End Region

#Region "Presets"

    ''' <summary>
    ''' Prepares a preset move. PresetArray becomes the identity mapping for slots 1 to 75, and
    ''' PresetBits becomes a full copy of PresetData.
    ''' </summary>
    Sub CopyPresetsToArray()
        For I As Short = 1 To 75
            PresetArray(I) = I
        Next
        ' The copy covers rows 0 to 3840 and columns 0 to 15. CopyArrayToPresets overwrites
        ' PresetData while it still needs the original source blocks, so it reads them from this
        ' copy instead.
        For I As Short = 0 To 3840
            For J As Short = 0 To 15
                PresetBits(I, J) = PresetData(I, J)
            Next
        Next
    End Sub

    Sub CopyArrayToPresets()
        For I As Short = 1 To 75
            Dim PTo As Short = PStart(I)
            Dim PFrom As Short = PStart(PresetArray(I))
            For J As Short = 0 To 50
                For K As Short = 0 To 15
                    PresetData(PTo + J, K) = PresetBits(PFrom + J, K)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Moves preset MoveFrom to 1-based position MoveTo and shifts the presets between them. It
    ''' uses the same three-pass shuffle as MoveScreens, but on PresetArray without the +1 offset,
    ''' so indices 0 and 76 act as scratch.
    ''' </summary>
    Sub MovePresets(MoveFrom As Short, MoveTo As Short)
        If MoveFrom = MoveTo Then Return
        If MoveFrom < 1 Then Return
        If MoveTo < 1 Then Return
        ' Both positions must lie within TotalPresets, even though the shuffle and the copy always
        ' span all 75 slots.
        If MoveFrom > TotalPresets Then Return
        If MoveTo > TotalPresets Then Return
        ' Positions above 25 can be a source or a target only when AdvancedProperties is checked
        ' and ShowDeveloper is set.
        If MoveTo > 25 And Not (AdvancedProperties.Checked And ShowDeveloper) Then Return
        If MoveFrom > 25 And Not (AdvancedProperties.Checked And ShowDeveloper) Then Return

        ' Example MoveFrom = 4, MoveTo = 2: after the shift, PresetArray(2..5) reads 2, 2, 3, 4.
        ' MoveFrom then becomes 5 and slot 2 takes 4. Closing the gap leaves 1, 4, 2, 3, 5, and so
        ' on.
        If MoveTo < MoveFrom Then
            CopyPresetsToArray()
            ' Shifts from the top down, spilling slot 75 into scratch slot 76, so no entry is
            ' overwritten before it is copied.
            For I As Short = 75 To MoveTo Step -1
                PresetArray(I + 1) = PresetArray(I)
            Next
            ' The shift moved the source entry up one slot, so the index follows it.
            MoveFrom += 1
            PresetArray(MoveTo) = PresetArray(MoveFrom)
            For I As Short = MoveFrom To 75
                PresetArray(I) = PresetArray(I + 1)
            Next
            ' After the data is rewritten and reloaded, ChangePreset receives MoveTo, the slot
            ' that now holds the moved preset.
            CopyArrayToPresets()
            LoadAllPresets(True, True)
            ChangePreset(MoveTo, True)
        ElseIf MoveTo > MoveFrom Then
            CopyPresetsToArray()
            ' Shifts slots 1 to MoveTo down one, with slot 1 going into scratch slot 0. The
            ' ascending order reads each slot before it is overwritten.
            For I As Short = 1 To MoveTo
                PresetArray(I - 1) = PresetArray(I)
            Next
            ' The downward shift moved the source entry one slot lower, so the index follows it.
            MoveFrom -= 1
            PresetArray(MoveTo) = PresetArray(MoveFrom)
            ' Restores the earlier entries, ending with slot 1 taken from scratch slot 0. Example
            ' MoveFrom = 2, MoveTo = 4: the mapping ends as 1, 3, 4, 2, 5, and so on, so preset
            ' 2's data moves to slot 4.
            For I As Short = MoveFrom To 1 Step -1
                PresetArray(I) = PresetArray(I - 1)
            Next
            ' Same write-back, reload and selection of the new position as the upward branch.
            CopyArrayToPresets()
            LoadAllPresets(True, True)
            ChangePreset(MoveTo, True)
        End If
    End Sub
#End Region

End Class
