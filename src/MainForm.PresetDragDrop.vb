#Region "Imports"

Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO.Ports
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the presets tab and moves focus to the name field of preset PNum. Numbers 1 to 25 map
    ''' to Preset1 to Preset25, and 26 to 75 map to PresetT1 to PresetT50, so the T number is PNum -
    ''' 25; for example, 30 selects PresetT5. Any other number only switches the tab.
    ''' </summary>
    Public Sub SelectPreset(ByVal PNum As Short)
        ' The tab is switched first because a control on a page that is not showing is not visible
        ' and cannot take focus. Without this step, the Select calls below would do nothing when
        ' another tab is open.
        ChargerTabs.SelectTab("TabPresets")
        ' Only exact case values match, so a PNum of 0, a negative number or a number above 75
        ' leaves focus where it was. PresetMove can pass 0 here, because its checks reject only
        ' negative targets, so a pointer one row above preset 1 switches the tab without moving
        ' focus.
        Select Case PNum
            ' Each case selects one preset's two name controls. Adding a preset means adding a
            ' case here and a MouseDown, MouseUp and MouseMove handler trio whose numbers agree
            ' with this case's number.
            Case 1
                ' In every case L2 is selected before L1, so L1 is the control left holding focus.
                Preset1NameL2.Select()
                Preset1NameL1.Select()
            Case 2
                Preset2NameL2.Select()
                Preset2NameL1.Select()
            Case 3
                Preset3NameL2.Select()
                Preset3NameL1.Select()
            Case 4
                Preset4NameL2.Select()
                Preset4NameL1.Select()
            Case 5
                Preset5NameL2.Select()
                Preset5NameL1.Select()
            Case 6
                Preset6NameL2.Select()
                Preset6NameL1.Select()
            Case 7
                Preset7NameL2.Select()
                Preset7NameL1.Select()
            Case 8
                Preset8NameL2.Select()
                Preset8NameL1.Select()
            Case 9
                Preset9NameL2.Select()
                Preset9NameL1.Select()
            Case 10
                Preset10NameL2.Select()
                Preset10NameL1.Select()
            Case 11
                Preset11NameL2.Select()
                Preset11NameL1.Select()
            Case 12
                Preset12NameL2.Select()
                Preset12NameL1.Select()
            Case 13
                Preset13NameL2.Select()
                Preset13NameL1.Select()
            Case 14
                Preset14NameL2.Select()
                Preset14NameL1.Select()
            Case 15
                Preset15NameL2.Select()
                Preset15NameL1.Select()
            Case 16
                Preset16NameL2.Select()
                Preset16NameL1.Select()
            Case 17
                Preset17NameL2.Select()
                Preset17NameL1.Select()
            Case 18
                Preset18NameL2.Select()
                Preset18NameL1.Select()
            Case 19
                Preset19NameL2.Select()
                Preset19NameL1.Select()
            Case 20
                Preset20NameL2.Select()
                Preset20NameL1.Select()
            Case 21
                Preset21NameL2.Select()
                Preset21NameL1.Select()
            Case 22
                Preset22NameL2.Select()
                Preset22NameL1.Select()
            Case 23
                Preset23NameL2.Select()
                Preset23NameL1.Select()
            Case 24
                Preset24NameL2.Select()
                Preset24NameL1.Select()
            ' Case 25 is the last plain preset, and from the next case on the controls carry a T
            ' prefix. The drag code also treats 25 as the boundary when it adjusts row counts by
            ' two.
            Case 25
                Preset25NameL2.Select()
                Preset25NameL1.Select()
            Case 26
                ' From here on the number is offset by 25: PNum 26 is T1 and PNum 75 is T50. The
                ' PresetNumT mouse handlers use the same offset.
                PresetT1NameL2.Select()
                PresetT1NameL1.Select()
            Case 27
                PresetT2NameL2.Select()
                PresetT2NameL1.Select()
            Case 28
                PresetT3NameL2.Select()
                PresetT3NameL1.Select()
            Case 29
                PresetT4NameL2.Select()
                PresetT4NameL1.Select()
            Case 30
                PresetT5NameL2.Select()
                PresetT5NameL1.Select()
            Case 31
                PresetT6NameL2.Select()
                PresetT6NameL1.Select()
            Case 32
                PresetT7NameL2.Select()
                PresetT7NameL1.Select()
            Case 33
                PresetT8NameL2.Select()
                PresetT8NameL1.Select()
            Case 34
                PresetT9NameL2.Select()
                PresetT9NameL1.Select()
            Case 35
                PresetT10NameL2.Select()
                PresetT10NameL1.Select()
            Case 36
                PresetT11NameL2.Select()
                PresetT11NameL1.Select()
            Case 37
                PresetT12NameL2.Select()
                PresetT12NameL1.Select()
            Case 38
                PresetT13NameL2.Select()
                PresetT13NameL1.Select()
            Case 39
                PresetT14NameL2.Select()
                PresetT14NameL1.Select()
            Case 40
                PresetT15NameL2.Select()
                PresetT15NameL1.Select()
            Case 41
                PresetT16NameL2.Select()
                PresetT16NameL1.Select()
            Case 42
                PresetT17NameL2.Select()
                PresetT17NameL1.Select()
            Case 43
                PresetT18NameL2.Select()
                PresetT18NameL1.Select()
            Case 44
                PresetT19NameL2.Select()
                PresetT19NameL1.Select()
            Case 45
                PresetT20NameL2.Select()
                PresetT20NameL1.Select()
            Case 46
                PresetT21NameL2.Select()
                PresetT21NameL1.Select()
            Case 47
                PresetT22NameL2.Select()
                PresetT22NameL1.Select()
            Case 48
                PresetT23NameL2.Select()
                PresetT23NameL1.Select()
            Case 49
                PresetT24NameL2.Select()
                PresetT24NameL1.Select()
            ' Case 50 selects PresetT25, not a control numbered 50, because of the offset of 25.
            ' Someone looking for position 50 on screen must look for T25.
            Case 50
                PresetT25NameL2.Select()
                PresetT25NameL1.Select()
            Case 51
                PresetT26NameL2.Select()
                PresetT26NameL1.Select()
            Case 52
                PresetT27NameL2.Select()
                PresetT27NameL1.Select()
            Case 53
                PresetT28NameL2.Select()
                PresetT28NameL1.Select()
            Case 54
                PresetT29NameL2.Select()
                PresetT29NameL1.Select()
            Case 55
                PresetT30NameL2.Select()
                PresetT30NameL1.Select()
            Case 56
                PresetT31NameL2.Select()
                PresetT31NameL1.Select()
            Case 57
                PresetT32NameL2.Select()
                PresetT32NameL1.Select()
            Case 58
                PresetT33NameL2.Select()
                PresetT33NameL1.Select()
            Case 59
                PresetT34NameL2.Select()
                PresetT34NameL1.Select()
            Case 60
                PresetT35NameL2.Select()
                PresetT35NameL1.Select()
            Case 61
                PresetT36NameL2.Select()
                PresetT36NameL1.Select()
            Case 62
                PresetT37NameL2.Select()
                PresetT37NameL1.Select()
            Case 63
                PresetT38NameL2.Select()
                PresetT38NameL1.Select()
            Case 64
                PresetT39NameL2.Select()
                PresetT39NameL1.Select()
            Case 65
                PresetT40NameL2.Select()
                PresetT40NameL1.Select()
            Case 66
                PresetT41NameL2.Select()
                PresetT41NameL1.Select()
            Case 67
                PresetT42NameL2.Select()
                PresetT42NameL1.Select()
            Case 68
                PresetT43NameL2.Select()
                PresetT43NameL1.Select()
            Case 69
                PresetT44NameL2.Select()
                PresetT44NameL1.Select()
            Case 70
                PresetT45NameL2.Select()
                PresetT45NameL1.Select()
            Case 71
                PresetT46NameL2.Select()
                PresetT46NameL1.Select()
            Case 72
                PresetT47NameL2.Select()
                PresetT47NameL1.Select()
            Case 73
                PresetT48NameL2.Select()
                PresetT48NameL1.Select()
            Case 74
                PresetT49NameL2.Select()
                PresetT49NameL1.Select()
            ' 75 is the highest case and equals the PresetCount limit that PresetMove uses when
            ' the developer options are on, so every preset that can be highlighted has a case
            ' here.
            Case 75
                PresetT50NameL2.Select()
                PresetT50NameL1.Select()

        End Select
    End Sub

    ''' <summary>
    ''' Ends a drag that started on a preset number label. X and Y are relative to the label the
    ''' button went down on, because that label keeps receiving mouse events until release even
    ''' after the pointer leaves it. The vertical distance from that label, counted in rows of 55
    ''' pixels, gives how far the preset moves.
    ''' </summary>
    Public Sub PresetDrop(ByVal X As Integer, ByVal Y As Integer, ByVal PresetNum As Short)
        ' Cleared on every drop, before any check, so the flag that PresetMove raises while
        ' highlighting never outlives the drag.
        SkipPresetDetails = False
        ' NewPosition starts as a signed row count. After the adjustment below, it becomes the
        ' signed distance in preset numbers, where a negative value means upward.
        Dim NewPosition As Integer
        ' A release left of the label (X below 0), or past PresetsPanel.Width - 35 measured from
        ' the label's left edge, moves nothing. MovePresetFrom above 0 means a drag is in
        ' progress.
        If (X >= 0 And X <= PresetsPanel.Width - 35) And (MovePresetFrom > 0) Then
            ' Int floors rather than truncating, so a pointer just above the label counts as the
            ' row above. Y = -30 gives Int(-0.55) = -1, and Y = 120 gives Int(2.18) = 2, so a drag
            ' from preset 3 lands on preset 5.
            NewPosition = VB.Int(Y / 55)  'moves from preset MovePresetFrom to MovePresetTo
            ' Going down from presets 1 to 25, the code counts two extra rows before preset 26.
            ' Row sums 26, 27 and 28 all land on 26, and any sum past that is shifted back by 2.
            ' For example, from preset 10, Y = 1100 gives offset 20 and sum 30, which becomes
            ' offset 18 and target 28.
            If MovePresetFrom <= 25 Then
                Select Case True
                    ' The larger test must come first. If the > 26 case came first, a sum of 28 or
                    ' more would only be reduced by 1.
                    Case MovePresetFrom + NewPosition > 27
                        ' Example from preset 20: Y = 440 gives Int(8) = 8 and sum 28, which is
                        ' more than 27, so the offset drops to 6 and the target is 26.
                        NewPosition = NewPosition - 2
                    Case MovePresetFrom + NewPosition > 26
                        ' Only a sum of exactly 27 reaches this case. From preset 20, Y = 385
                        ' gives Int(7) = 7, sum 27, offset 6 and target 26. A sum of exactly 26
                        ' matches neither case and is left as it is.
                        NewPosition = NewPosition - 1
                End Select
            Else
                ' A start above 25 is a T preset, and for these the adjustment adds instead of
                ' subtracting. The <= 25 test must come first, because any sum of 25 or less also
                ' meets <= 26 and would gain only 1.
                Select Case True
                    Case MovePresetFrom + NewPosition <= 25
                        ' Example from preset 35: Y = -660 gives Int(-12) = -12 and sum 23, so the
                        ' offset becomes -10 and the target is 25.
                        NewPosition = NewPosition + 2
                    Case MovePresetFrom + NewPosition <= 26
                        ' Only a sum of exactly 26 reaches this case. Any sum of 27 or more is
                        ' left unchanged, so downward drags among T presets count one row per
                        ' preset.
                        NewPosition = NewPosition + 1
                End Select
            End If
            ' MovePresetTo is not declared in this method, so the value computed here stays set
            ' after the call returns, including when the range check below rejects it.
            MovePresetTo = MovePresetFrom + NewPosition
            ' The target must lie in 0 to TotalPresets. A target outside that range moves nothing,
            ' but the drag still ends below.
            If MovePresetTo >= 0 And MovePresetTo <= TotalPresets Then MovePresets(MovePresetFrom, MovePresetTo)
        End If
        ' Reset on every release, whether or not a move took place. Any value below 1 makes
        ' PresetMove ignore later pointer movement until the next MouseDown sets a preset number
        ' again.
        MovePresetFrom = -1000
    End Sub

    ''' <summary>
    ''' Called for every mouse move over a preset number label, with or without a button held. While
    ''' a drag is in progress, it highlights the preset under the pointer by selecting it. It uses
    ''' the same row arithmetic as PresetDrop: 55 pixels per row, floored.
    ''' </summary>
    Public Sub PresetMove(ByVal X As Integer, ByVal Y As Integer)
        ' NewTopNum becomes the preset number under the pointer, and OffsetNum becomes the row
        ' distance from the dragged label. Neither is written to MovePresetTo, so moving only
        ' highlights a preset and never reorders anything.
        Dim NewTopNum As Integer = 0
        Dim OffsetNum As Integer = 0
        ' Only presets up to 25 can be highlighted, unless AdvancedProperties is checked and
        ' ShowDeveloper is True. When both hold, the T presets up to 75 are reachable as well.
        Dim PresetCount As Short = 25
        ' The check runs on every move event, so changing either setting during a drag changes the
        ' limit from the next move on.
        If AdvancedProperties.Checked = True And ShowDeveloper = True Then
            PresetCount = 75
        End If
        ' NewTopNum stays 0 when no drag is active; the first Case below exits before that value
        ' is used.
        If MovePresetFrom > 0 Then
            ' Y is measured from the top of the label where the drag began. From preset 4, Y = 80
            ' gives Int(1.45) = 1 and a highlight on preset 5.
            OffsetNum = VB.Int(Y / 55)
            ' Same two-row adjustment as in PresetDrop. The order of the two Cases matters here in
            ' the same way.
            If MovePresetFrom <= 25 Then
                Select Case True
                    Case MovePresetFrom + OffsetNum > 27
                        ' Example from preset 24: Y = 550 gives Int(10) = 10 and sum 34, so the
                        ' offset becomes 8 and preset 32 (T7) is the candidate. That number passes
                        ' the checks below only when PresetCount is 75.
                        OffsetNum = OffsetNum - 2
                    Case MovePresetFrom + OffsetNum > 26
                        OffsetNum = OffsetNum - 1
                End Select
            Else
                Select Case True
                    ' Example from preset 40: Y = -880 gives Int(-16) = -16 and sum 24, so the
                    ' offset becomes -14 and preset 26 is the candidate.
                    Case MovePresetFrom + OffsetNum <= 25
                        OffsetNum = OffsetNum + 2
                    Case MovePresetFrom + OffsetNum <= 26
                        OffsetNum = OffsetNum + 1
                End Select
            End If
            ' The result can be 0, negative or above PresetCount. The Select below filters such
            ' values instead of clamping them.
            NewTopNum = MovePresetFrom + OffsetNum
        End If
        ' Cases are tested top to bottom and the first match wins. Any failing condition exits
        ' without calling SelectPreset, so the current highlight stays as it is.
        Select Case True
            ' PresetDrop leaves MovePresetFrom at -1000 after each release, so pointer movement
            ' after that, with no new press, ends here.
            Case MovePresetFrom < 1 'cannot move current preset
                Exit Sub
            ' Only negative numbers exit here, and 0 passes. From preset 1, Y = -30 gives
            ' Int(-0.55) = -1 and NewTopNum 0, which goes on to SelectPreset.
            Case NewTopNum < 0 'cannot move a preset above MAXI (1)
                Exit Sub
            ' With PresetCount at 25, a drag from preset 24 with Y = 200 gives Int(3.64) = 3, sum
            ' 27, offset 2 and NewTopNum 26. That exits here and keeps the last highlight.
            Case NewTopNum > PresetCount        'cannot move beyond P?
                Exit Sub
            ' X is measured from the left edge of the dragged label, against the same bound that
            ' PresetDrop tests. Highlighting and dropping therefore accept the same horizontal
            ' range.
            Case X < 0 Or X > PresetsPanel.Width - 35 'cannot move outside the panel
                Exit Sub
            Case Else
                ' Raised before SelectPreset so it is already set while focus changes. PresetDrop
                ' clears it on release.
                SkipPresetDetails = True
                ' By this point NewTopNum lies from 0 to PresetCount, which is at most 75, so it
                ' fits the Short parameter of SelectPreset.
                SelectPreset(NewTopNum)
                ' Refresh repaints the panel at once, so the new highlight shows while the pointer
                ' is still moving instead of waiting for a later paint.
                PresetsPanel.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Each preset number label has three handlers. MouseDown, for any button, records which preset
    ''' the drag starts from. MouseMove and MouseUp pass the pointer position, relative to this
    ''' label, to PresetMove and PresetDrop. The label captures the mouse on MouseDown, so its
    ''' MouseMove and MouseUp keep firing with coordinates relative to it after the pointer has left
    ''' it. That is what lets one label measure a drag across many rows.
    ''' </summary>
    Private Sub PresetNum1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum1.MouseDown
        ' The value is the preset's position: 1 to 25 for these labels and 26 and up for T labels.
        ' It stays set until PresetDrop resets it on release, and PresetMove reads it on every
        ' move.
        MovePresetFrom = 1
    End Sub
    Private Sub PresetNum1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum1.MouseUp
        ' The third argument repeats the number set on MouseDown, so the two must be changed
        ' together. A release with Y from 0 to 54 gives offset 0, and then MovePresets(1, 1) is
        ' called.
        PresetDrop(e.X, e.Y, 1)
    End Sub
    Private Sub PresetNum1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum1.MouseMove
        ' Only X and Y are passed. PresetMove takes the start preset from MovePresetFrom, not from
        ' this label.
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum2.MouseDown
        MovePresetFrom = 2
    End Sub
    Private Sub PresetNum2_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum2.MouseUp
        ' From preset 2, Y = -60 gives Int(-1.09) = -2 and target 0. That passes the 0 to
        ' TotalPresets check, so MovePresets(2, 0) is called.
        PresetDrop(e.X, e.Y, 2)
    End Sub
    Private Sub PresetNum2_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum2.MouseMove
        ' Moves over this label with no button held also arrive here. Once a release has reset
        ' MovePresetFrom to -1000, PresetMove exits at its first case.
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum3_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum3.MouseDown
        MovePresetFrom = 3
    End Sub
    Private Sub PresetNum3_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum3.MouseUp
        PresetDrop(e.X, e.Y, 3)
    End Sub
    Private Sub PresetNum3_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum3.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum4_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum4.MouseDown
        MovePresetFrom = 4
    End Sub
    Private Sub PresetNum4_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum4.MouseUp
        ' From preset 4, Y = 1210 gives Int(22) = 22 and sum 26, which neither case adjusts, so
        ' the target is 26 (T1).
        PresetDrop(e.X, e.Y, 4)
    End Sub
    Private Sub PresetNum4_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum4.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum5_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum5.MouseDown
        MovePresetFrom = 5
    End Sub
    Private Sub PresetNum5_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum5.MouseUp
        PresetDrop(e.X, e.Y, 5)
    End Sub
    Private Sub PresetNum5_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum5.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum6_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum6.MouseDown
        MovePresetFrom = 6
    End Sub
    Private Sub PresetNum6_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum6.MouseUp
        ' From preset 6, Y = 54 gives Int(0.98) = 0, so the target is 6 and MovePresets(6, 6) is
        ' called. The range check does not skip a move onto the same preset.
        PresetDrop(e.X, e.Y, 6)
    End Sub
    Private Sub PresetNum6_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum6.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum7_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum7.MouseDown
        MovePresetFrom = 7
    End Sub
    Private Sub PresetNum7_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum7.MouseUp
        PresetDrop(e.X, e.Y, 7)
    End Sub
    Private Sub PresetNum7_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum7.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum8_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum8.MouseDown
        MovePresetFrom = 8
    End Sub
    Private Sub PresetNum8_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum8.MouseUp
        PresetDrop(e.X, e.Y, 8)
    End Sub
    Private Sub PresetNum8_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum8.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum9_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum9.MouseDown
        MovePresetFrom = 9
    End Sub
    Private Sub PresetNum9_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum9.MouseUp
        PresetDrop(e.X, e.Y, 9)
    End Sub
    Private Sub PresetNum9_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum9.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum10_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum10.MouseDown
        MovePresetFrom = 10
    End Sub
    Private Sub PresetNum10_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum10.MouseUp
        ' A release with e.X below 0, left of this label, moves nothing even when Y points at a
        ' valid row. MovePresetFrom is still reset.
        PresetDrop(e.X, e.Y, 10)
    End Sub
    Private Sub PresetNum10_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum10.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum11_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum11.MouseDown
        MovePresetFrom = 11
    End Sub
    Private Sub PresetNum11_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum11.MouseUp
        PresetDrop(e.X, e.Y, 11)
    End Sub
    Private Sub PresetNum11_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum11.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum12_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum12.MouseDown
        MovePresetFrom = 12
    End Sub
    Private Sub PresetNum12_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum12.MouseUp
        PresetDrop(e.X, e.Y, 12)
    End Sub
    Private Sub PresetNum12_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum12.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum13_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum13.MouseDown
        MovePresetFrom = 13
    End Sub
    Private Sub PresetNum13_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum13.MouseUp
        ' From preset 13, Y = 770 gives Int(14) = 14 and sum 27, which is reduced by 1, so the
        ' target is 26.
        PresetDrop(e.X, e.Y, 13)
    End Sub
    Private Sub PresetNum13_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum13.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum14_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum14.MouseDown
        MovePresetFrom = 14
    End Sub
    Private Sub PresetNum14_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum14.MouseUp
        PresetDrop(e.X, e.Y, 14)
    End Sub
    Private Sub PresetNum14_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum14.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum15_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum15.MouseDown
        MovePresetFrom = 15
    End Sub
    Private Sub PresetNum15_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum15.MouseUp
        ' From preset 15, Y = -825 gives Int(-15) = -15 and target 0. Y = -880 gives -16 and
        ' target -1, which the range check rejects.
        PresetDrop(e.X, e.Y, 15)
    End Sub
    Private Sub PresetNum15_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum15.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum16_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum16.MouseDown
        MovePresetFrom = 16
    End Sub
    Private Sub PresetNum16_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum16.MouseUp
        PresetDrop(e.X, e.Y, 16)
    End Sub
    Private Sub PresetNum16_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum16.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum17_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum17.MouseDown
        MovePresetFrom = 17
    End Sub
    Private Sub PresetNum17_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum17.MouseUp
        PresetDrop(e.X, e.Y, 17)
    End Sub
    Private Sub PresetNum17_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum17.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum18_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum18.MouseDown
        MovePresetFrom = 18
    End Sub
    Private Sub PresetNum18_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum18.MouseUp
        ' From preset 18, Y = -990 gives Int(-18) = -18 and target 0, the smallest target the
        ' range check accepts.
        PresetDrop(e.X, e.Y, 18)
    End Sub
    Private Sub PresetNum18_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum18.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum19_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum19.MouseDown
        MovePresetFrom = 19
    End Sub
    Private Sub PresetNum19_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum19.MouseUp
        PresetDrop(e.X, e.Y, 19)
    End Sub
    Private Sub PresetNum19_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum19.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum20_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum20.MouseDown
        MovePresetFrom = 20
    End Sub
    Private Sub PresetNum20_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum20.MouseUp
        ' From preset 20, Y = 495 gives Int(9) = 9 and sum 29, which is reduced by 2 to 7, so the
        ' target is 27 (T2).
        PresetDrop(e.X, e.Y, 20)
    End Sub
    Private Sub PresetNum20_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum20.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum21_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum21.MouseDown
        MovePresetFrom = 21
    End Sub
    Private Sub PresetNum21_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum21.MouseUp
        PresetDrop(e.X, e.Y, 21)
    End Sub
    Private Sub PresetNum21_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum21.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum22_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum22.MouseDown
        MovePresetFrom = 22
    End Sub
    Private Sub PresetNum22_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum22.MouseUp
        PresetDrop(e.X, e.Y, 22)
    End Sub
    Private Sub PresetNum22_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum22.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum23_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum23.MouseDown
        MovePresetFrom = 23
    End Sub
    Private Sub PresetNum23_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum23.MouseUp
        ' From preset 23, Y = 330 gives Int(6) = 6 and sum 29, so the offset becomes 4 and the
        ' target is 27.
        PresetDrop(e.X, e.Y, 23)
    End Sub
    Private Sub PresetNum23_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum23.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum24_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum24.MouseDown
        MovePresetFrom = 24
    End Sub
    Private Sub PresetNum24_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum24.MouseUp
        PresetDrop(e.X, e.Y, 24)
    End Sub
    Private Sub PresetNum24_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum24.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNum25_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum25.MouseDown
        MovePresetFrom = 25
    End Sub
    Private Sub PresetNum25_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum25.MouseUp
        ' Preset 25 sits just above the two extra rows. Y = 55, 110 and 165 all target 26, while Y
        ' = 220 gives sum 29, offset 2 and target 27.
        PresetDrop(e.X, e.Y, 25)
    End Sub
    Private Sub PresetNum25_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNum25.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' T labels use the numbering of SelectPreset: Tn is preset 25 + n, so T1 is 26. The number set
    ''' here must match the one passed to PresetDrop in the MouseUp handler.
    ''' </summary>
    Private Sub PresetNumT1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT1.MouseDown
        ' 26 is above 25, so drags from this label take the adding branch of the adjustment in
        ' both PresetMove and PresetDrop.
        MovePresetFrom = 26
    End Sub
    Private Sub PresetNumT1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT1.MouseUp
        ' From preset 26, Y = 55 gives Int(1) = 1 and sum 27, which the adding branch leaves
        ' alone, so the target is 27 (T2).
        PresetDrop(e.X, e.Y, 26)
    End Sub
    Private Sub PresetNumT1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT1.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT2.MouseDown
        ' T2 is 27, and each later T label here adds one, up to T23 at 48.
        MovePresetFrom = 27
    End Sub
    Private Sub PresetNumT2_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT2.MouseUp
        PresetDrop(e.X, e.Y, 27)
    End Sub
    Private Sub PresetNumT2_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT2.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT3_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT3.MouseDown
        MovePresetFrom = 28
    End Sub
    Private Sub PresetNumT3_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT3.MouseUp
        PresetDrop(e.X, e.Y, 28)
    End Sub
    Private Sub PresetNumT3_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT3.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT4_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT4.MouseDown
        MovePresetFrom = 29
    End Sub
    Private Sub PresetNumT4_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT4.MouseUp
        PresetDrop(e.X, e.Y, 29)
    End Sub
    Private Sub PresetNumT4_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT4.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT5_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT5.MouseDown
        MovePresetFrom = 30
    End Sub
    Private Sub PresetNumT5_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT5.MouseUp
        ' From preset 30, Y = -385 gives Int(-7) = -7 and sum 23, which is raised by 2 to -5, so
        ' the target is 25.
        PresetDrop(e.X, e.Y, 30)
    End Sub
    Private Sub PresetNumT5_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT5.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT6_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT6.MouseDown
        MovePresetFrom = 31
    End Sub
    Private Sub PresetNumT6_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT6.MouseUp
        PresetDrop(e.X, e.Y, 31)
    End Sub
    Private Sub PresetNumT6_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT6.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT7_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT7.MouseDown
        MovePresetFrom = 32
    End Sub
    Private Sub PresetNumT7_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT7.MouseUp
        PresetDrop(e.X, e.Y, 32)
    End Sub
    Private Sub PresetNumT7_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT7.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT8_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT8.MouseDown
        MovePresetFrom = 33
    End Sub
    Private Sub PresetNumT8_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT8.MouseUp
        PresetDrop(e.X, e.Y, 33)
    End Sub
    Private Sub PresetNumT8_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT8.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT9_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT9.MouseDown
        MovePresetFrom = 34
    End Sub
    Private Sub PresetNumT9_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT9.MouseUp
        PresetDrop(e.X, e.Y, 34)
    End Sub
    Private Sub PresetNumT9_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT9.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT10_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT10.MouseDown
        MovePresetFrom = 35
    End Sub
    Private Sub PresetNumT10_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT10.MouseUp
        ' From preset 35, Y = 550 gives Int(10) = 10 and sum 45, which is not adjusted, so the
        ' target is 45 (T20). MovePresets is called only if TotalPresets is at least 45.
        PresetDrop(e.X, e.Y, 35)
    End Sub
    Private Sub PresetNumT10_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT10.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT11_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT11.MouseDown
        MovePresetFrom = 36
    End Sub
    Private Sub PresetNumT11_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT11.MouseUp
        PresetDrop(e.X, e.Y, 36)
    End Sub
    Private Sub PresetNumT11_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT11.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT12_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT12.MouseDown
        MovePresetFrom = 37
    End Sub
    Private Sub PresetNumT12_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT12.MouseUp
        PresetDrop(e.X, e.Y, 37)
    End Sub
    Private Sub PresetNumT12_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT12.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT13_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT13.MouseDown
        MovePresetFrom = 38
    End Sub
    Private Sub PresetNumT13_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT13.MouseUp
        PresetDrop(e.X, e.Y, 38)
    End Sub
    Private Sub PresetNumT13_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT13.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT14_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT14.MouseDown
        MovePresetFrom = 39
    End Sub
    Private Sub PresetNumT14_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT14.MouseUp
        ' From preset 39, Y = -1045 gives Int(-19) = -19 and sum 20, which is raised by 2, so the
        ' target is 22.
        PresetDrop(e.X, e.Y, 39)
    End Sub
    Private Sub PresetNumT14_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT14.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT15_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT15.MouseDown
        MovePresetFrom = 40
    End Sub
    Private Sub PresetNumT15_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT15.MouseUp
        ' From preset 40, a release with e.X above PresetsPanel.Width - 35 moves nothing, because
        ' X is measured from this label's left edge and not from the panel's.
        PresetDrop(e.X, e.Y, 40)
    End Sub
    Private Sub PresetNumT15_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT15.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT16_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT16.MouseDown
        MovePresetFrom = 41
    End Sub
    Private Sub PresetNumT16_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT16.MouseUp
        PresetDrop(e.X, e.Y, 41)
    End Sub
    Private Sub PresetNumT16_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT16.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT17_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT17.MouseDown
        MovePresetFrom = 42
    End Sub
    Private Sub PresetNumT17_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT17.MouseUp
        PresetDrop(e.X, e.Y, 42)
    End Sub
    Private Sub PresetNumT17_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT17.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT18_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT18.MouseDown
        MovePresetFrom = 43
    End Sub
    Private Sub PresetNumT18_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT18.MouseUp
        PresetDrop(e.X, e.Y, 43)
    End Sub
    Private Sub PresetNumT18_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT18.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT19_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT19.MouseDown
        MovePresetFrom = 44
    End Sub
    Private Sub PresetNumT19_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT19.MouseUp
        PresetDrop(e.X, e.Y, 44)
    End Sub
    Private Sub PresetNumT19_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT19.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT20_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT20.MouseDown
        MovePresetFrom = 45
    End Sub
    Private Sub PresetNumT20_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT20.MouseUp
        PresetDrop(e.X, e.Y, 45)
    End Sub
    Private Sub PresetNumT20_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT20.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT21_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT21.MouseDown
        MovePresetFrom = 46
    End Sub
    Private Sub PresetNumT21_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT21.MouseUp
        PresetDrop(e.X, e.Y, 46)
    End Sub
    Private Sub PresetNumT21_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT21.MouseMove
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT22_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT22.MouseDown
        MovePresetFrom = 47
    End Sub
    Private Sub PresetNumT22_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT22.MouseUp
        PresetDrop(e.X, e.Y, 47)
    End Sub
    Private Sub PresetNumT22_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT22.MouseMove
        ' With Y from 0 to 54 the candidate stays at 47, which is above 25, so nothing is
        ' highlighted unless PresetCount is 75.
        PresetMove(e.X, e.Y)
    End Sub

    Private Sub PresetNumT23_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT23.MouseDown
        ' A press replaces whatever start value was stored, and only PresetDrop resets it.
        MovePresetFrom = 48
    End Sub
    Private Sub PresetNumT23_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PresetNumT23.MouseUp
        ' From preset 48, Y = 1485 gives Int(27) = 27 and target 75 (T50), which MovePresets
        ' receives only if TotalPresets is at least 75.
        PresetDrop(e.X, e.Y, 48)
    End Sub
End Class
