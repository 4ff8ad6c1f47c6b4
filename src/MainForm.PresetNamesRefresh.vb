' Refreshes the NameL1, NameL2, ShowList and Chem controls for one preset slot, or for every slot
' from 1 to 75 when ForceAll is set, and then decides whether each refreshed slot's name box and
' show toggle can be used. Each slot's controls are filled from the per-slot values
' PresetNameL1Text, PresetNameL2AutoText, PresetShowText and PresetChem4. The ShowList text just
' written then drives a Select Case True that applies the first matching rule. Slots 1 to 25 use
' the Preset1 to Preset25 controls and check Hide, LoadLockPresetVal and PresetEmpty in that
' order. Slots 26 to 75 use the PresetT1 to PresetT50 controls, also depend on a developer flag
' that switches the number label's cursor, and test "Empty", the developer flag and the lock
' before Hide. The whole refresh is timed, and the elapsed milliseconds go to WriteLogBox at the
' end.
Imports System.IO.Ports
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits Form


    ' Update the preset screen name information

    Sub UpdatePresetNames(ByVal PNum As Short, ByVal ForceAll As Boolean)

        ' MyDeveloper is computed once, before any block runs. Every slot from 26 to 75 refreshed
        ' in one call therefore sees the same developer state, even if the AdvancedProperties
        ' check box changes during the refresh. The blocks for slots 1 to 25 never read it.
        Dim MyDeveloper As Boolean
        ' SW1 measures only the control updates. It is started after the local setup and stopped
        ' just before the log line, so the reported figure covers the blocks that ran for this
        ' call.
        Dim SW1 As New Stopwatch
        Dim MyStr As String
        ' MyStr starts empty, but one of the two branches below always overwrites it with a
        ' non-empty prefix. As a result, the guard before the log call at the end is always True
        ' and a log line is written on every call.
        MyStr = ""
        ' In Visual Basic, And does not short-circuit, so both AdvancedProperties.Checked and
        ' ShowDeveloper are read every time. MyDeveloper is True only when both are True. For
        ' example, a checked box with ShowDeveloper False still gives False, and every refreshed
        ' slot from 26 upward then ends with a read-only name and a disabled toggle.
        MyDeveloper = AdvancedProperties.Checked And ShowDeveloper

        ' Starting the timer here keeps the setup reads above out of the measured time. Moving
        ' Start below the first block would leave that block's control updates out of the reported
        ' figure.
        SW1.Start()

        ' With ForceAll True, PNum does not appear in the prefix, and every block below runs in
        ' order from slot 1 to slot 75 whatever PNum holds. A full refresh therefore rewrites all
        ' 75 sets of controls in one pass on the calling thread.
        If ForceAll Then
            MyStr = "UpdatePresetNames ALL "
        Else
            ' For a single-slot call, the slot number goes into the prefix. UpdatePresetNames(7,
            ' False) builds "UpdatePresetNames 7 ", and the trailing space separates the number
            ' from the millisecond count appended at the end.
            MyStr = "UpdatePresetNames " & PNum.ToString & " "
        End If

        ' Each block runs when PNum names its slot or ForceAll is set. Every If condition is still
        ' evaluated on the way down, but only the bodies of the matching blocks run. In slots 1 to
        ' 25, slot N is drawn on the PresetN controls, so slot 1 fills Preset1NameL1,
        ' Preset1NameL2, Preset1ShowList and Preset1Chem.
        If PNum = 1 Or ForceAll Then
            ' All four values for slot 1 are copied into the controls before the Select Case
            ' below. That Select Case decides colour and editability from the ShowList text
            ' written here, not from PresetShowText directly, so these assignments must stay above
            ' it.
            Preset1NameL1.Text = PresetNameL1Text(1)
            Preset1NameL2.Text = PresetNameL2AutoText(1)
            Preset1ShowList.Text = PresetShowText(1)
            Preset1Chem.Text = PresetChem4(1)

            ' Select Case True runs only the first Case whose expression is True, so the order
            ' Hide, LoadLockPresetVal, PresetEmpty, Else acts as a priority. A slot that is both
            ' hidden and locked takes the Hide branch, shows red and keeps its show toggle
            ' enabled. LoadLockPresetVal(1) is not even consulted in that case.
            Select Case True
                ' Only ShowList text equal to "Hide" selects this branch. Any other text,
                ' including a blank one, falls through to the lock and empty tests.
                Case Preset1ShowList.Text = "Hide"
                    ' A hidden slot is the only state in this range shown in red. The name box
                    ' becomes read-only, but the toggle stays enabled, so its show state can still
                    ' be changed while the name cannot be edited.
                    Preset1ShowList.ForeColor = Color.Red
                    Preset1NameL1.ReadOnly = True
                    Preset1ShowList.Enabled = True
                ' This Case is reached only when the text is not "Hide". A True
                ' LoadLockPresetVal(1) makes both the name and the show toggle unusable, the only
                ' state for slots 1 to 25 in which the toggle is disabled.
                Case LoadLockPresetVal(1)
                    Preset1ShowList.ForeColor = SystemColors.WindowText
                    Preset1NameL1.ReadOnly = True
                    Preset1ShowList.Enabled = False
                Case PresetEmpty(1)   ' only allow empty preset to be unhide
                    ' An empty slot is tested after the lock, so an empty slot that is also locked
                    ' gets the previous branch and a disabled toggle. An empty unlocked slot keeps
                    ' an enabled toggle with a read-only name.
                    Preset1ShowList.ForeColor = SystemColors.WindowText
                    Preset1NameL1.ReadOnly = True
                    Preset1ShowList.Enabled = True
                ' Only a slot that is not hidden, not locked and not empty reaches this branch,
                ' and it is the only branch that makes the NameL1 box editable. Every branch sets
                ' ForeColor, ReadOnly and Enabled together, so no value left over from the slot's
                ' previous state survives a refresh.
                Case Else
                    Preset1ShowList.ForeColor = SystemColors.WindowText
                    Preset1NameL1.ReadOnly = False
                    Preset1ShowList.Enabled = True
            End Select
        End If

        ' Slot 2 repeats the slot 1 rules on the Preset2 controls. Traced for a locked slot: the
        ' ShowList text is not "Hide" and LoadLockPresetVal(2) is True, so the second Case wins.
        ' The toggle ends disabled with WindowText colour, whatever PresetEmpty(2) holds.
        If PNum = 2 Or ForceAll Then
            Preset2NameL1.Text = PresetNameL1Text(2)
            Preset2NameL2.Text = PresetNameL2AutoText(2)
            Preset2ShowList.Text = PresetShowText(2)
            Preset2Chem.Text = PresetChem4(2)

            ' The "Hide" test reads back the ShowList text assigned two lines above. If the text
            ' PresetShowText(2) returns for a hidden slot ever differs from this literal, the slot
            ' would skip the red branch and fall to the later rules.
            Select Case True
                Case Preset2ShowList.Text = "Hide"
                    Preset2ShowList.ForeColor = Color.Red
                    Preset2NameL1.ReadOnly = True
                    Preset2ShowList.Enabled = True
                Case LoadLockPresetVal(2)
                    Preset2ShowList.ForeColor = SystemColors.WindowText
                    Preset2NameL1.ReadOnly = True
                    Preset2ShowList.Enabled = False
                Case PresetEmpty(2)
                    Preset2ShowList.ForeColor = SystemColors.WindowText
                    Preset2NameL1.ReadOnly = True
                    Preset2ShowList.Enabled = True
                Case Else
                    Preset2ShowList.ForeColor = SystemColors.WindowText
                    Preset2NameL1.ReadOnly = False
                    Preset2ShowList.Enabled = True
            End Select
        End If

        ' Slot 3 traced for an empty, unlocked slot: the ShowList text is not "Hide",
        ' LoadLockPresetVal(3) is False and PresetEmpty(3) is True. The third Case therefore gives
        ' WindowText colour, a read-only name and an enabled toggle.
        If PNum = 3 Or ForceAll Then
            Preset3NameL1.Text = PresetNameL1Text(3)
            Preset3NameL2.Text = PresetNameL2AutoText(3)
            Preset3ShowList.Text = PresetShowText(3)
            Preset3Chem.Text = PresetChem4(3)

            ' NameL2 and Chem were refreshed above but take no part in these tests. Only the
            ' ShowList text, LoadLockPresetVal(3) and PresetEmpty(3) decide the branch for slot 3.
            Select Case True
                Case Preset3ShowList.Text = "Hide"
                    Preset3ShowList.ForeColor = Color.Red
                    Preset3NameL1.ReadOnly = True
                    Preset3ShowList.Enabled = True
                Case LoadLockPresetVal(3)
                    Preset3ShowList.ForeColor = SystemColors.WindowText
                    Preset3NameL1.ReadOnly = True
                    Preset3ShowList.Enabled = False
                Case PresetEmpty(3)
                    Preset3ShowList.ForeColor = SystemColors.WindowText
                    Preset3NameL1.ReadOnly = True
                    Preset3ShowList.Enabled = True
                Case Else
                    Preset3ShowList.ForeColor = SystemColors.WindowText
                    Preset3NameL1.ReadOnly = False
                    Preset3ShowList.Enabled = True
            End Select
        End If

        ' Slot 4 traced for an ordinary slot: the text is not "Hide", LoadLockPresetVal(4) is
        ' False and PresetEmpty(4) is False. Control reaches Case Else, and Preset4NameL1 becomes
        ' editable with an enabled toggle.
        If PNum = 4 Or ForceAll Then
            Preset4NameL1.Text = PresetNameL1Text(4)
            Preset4NameL2.Text = PresetNameL2AutoText(4)
            Preset4ShowList.Text = PresetShowText(4)
            Preset4Chem.Text = PresetChem4(4)

            ' The branch is recomputed from scratch on every refresh of slot 4. A slot that was
            ' editable and is now locked gets ReadOnly True and Enabled False in the same pass,
            ' with no extra reset code needed.
            Select Case True
                Case Preset4ShowList.Text = "Hide"
                    Preset4ShowList.ForeColor = Color.Red
                    Preset4NameL1.ReadOnly = True
                    Preset4ShowList.Enabled = True
                Case LoadLockPresetVal(4)
                    Preset4ShowList.ForeColor = SystemColors.WindowText
                    Preset4NameL1.ReadOnly = True
                    Preset4ShowList.Enabled = False
                Case PresetEmpty(4)
                    Preset4ShowList.ForeColor = SystemColors.WindowText
                    Preset4NameL1.ReadOnly = True
                    Preset4ShowList.Enabled = True
                Case Else
                    Preset4ShowList.ForeColor = SystemColors.WindowText
                    Preset4NameL1.ReadOnly = False
                    Preset4ShowList.Enabled = True
            End Select
        End If

        ' In Visual Basic, Or in this If does not short-circuit. PNum = 5 and ForceAll are both
        ' evaluated, and the body runs if either is True. With ForceAll True, slot 5 is always
        ' refreshed after slots 1 to 4 and before slot 6.
        If PNum = 5 Or ForceAll Then
            Preset5NameL1.Text = PresetNameL1Text(5)
            Preset5NameL2.Text = PresetNameL2AutoText(5)
            Preset5ShowList.Text = PresetShowText(5)
            Preset5Chem.Text = PresetChem4(5)

            ' The same four-way priority applies to slot 5. Hide outranks the lock, the lock
            ' outranks PresetEmpty, and only a slot that passes all three tests gets an editable
            ' name.
            Select Case True
                Case Preset5ShowList.Text = "Hide"
                    Preset5ShowList.ForeColor = Color.Red
                    Preset5NameL1.ReadOnly = True
                    Preset5ShowList.Enabled = True
                Case LoadLockPresetVal(5)
                    Preset5ShowList.ForeColor = SystemColors.WindowText
                    Preset5NameL1.ReadOnly = True
                    Preset5ShowList.Enabled = False
                Case PresetEmpty(5)
                    Preset5ShowList.ForeColor = SystemColors.WindowText
                    Preset5NameL1.ReadOnly = True
                    Preset5ShowList.Enabled = True
                Case Else
                    Preset5ShowList.ForeColor = SystemColors.WindowText
                    Preset5NameL1.ReadOnly = False
                    Preset5ShowList.Enabled = True
            End Select
        End If

        ' Slot 6 on the Preset6 controls. A call with PNum = 6 and ForceAll False updates only the
        ' blocks whose condition is True, so other slots keep whatever the screen already showed
        ' for them.
        If PNum = 6 Or ForceAll Then
            Preset6NameL1.Text = PresetNameL1Text(6)
            Preset6NameL2.Text = PresetNameL2AutoText(6)
            Preset6ShowList.Text = PresetShowText(6)
            Preset6Chem.Text = PresetChem4(6)

            ' Example for slot 6: text "Hide" with PresetEmpty(6) True still takes the first Case,
            ' showing red with an enabled toggle. The empty test is never reached for a hidden
            ' slot.
            Select Case True
                Case Preset6ShowList.Text = "Hide"
                    Preset6ShowList.ForeColor = Color.Red
                    Preset6NameL1.ReadOnly = True
                    Preset6ShowList.Enabled = True
                Case LoadLockPresetVal(6)
                    Preset6ShowList.ForeColor = SystemColors.WindowText
                    Preset6NameL1.ReadOnly = True
                    Preset6ShowList.Enabled = False
                Case PresetEmpty(6)
                    Preset6ShowList.ForeColor = SystemColors.WindowText
                    Preset6NameL1.ReadOnly = True
                    Preset6ShowList.Enabled = True
                Case Else
                    Preset6ShowList.ForeColor = SystemColors.WindowText
                    Preset6NameL1.ReadOnly = False
                    Preset6ShowList.Enabled = True
            End Select
        End If

        ' Slot 7 on the Preset7 controls. The four data values are written even when the slot ends
        ' read-only, so a locked or hidden slot still shows its current name and Chem text.
        If PNum = 7 Or ForceAll Then
            Preset7NameL1.Text = PresetNameL1Text(7)
            Preset7NameL2.Text = PresetNameL2AutoText(7)
            Preset7ShowList.Text = PresetShowText(7)
            Preset7Chem.Text = PresetChem4(7)

            ' For slot 7, the name box is read-only in three of the four branches. Only Case Else
            ' clears ReadOnly, so any new state added to this Select must set ReadOnly explicitly
            ' or it would inherit nothing from here.
            Select Case True
                Case Preset7ShowList.Text = "Hide"
                    Preset7ShowList.ForeColor = Color.Red
                    Preset7NameL1.ReadOnly = True
                    Preset7ShowList.Enabled = True
                Case LoadLockPresetVal(7)
                    Preset7ShowList.ForeColor = SystemColors.WindowText
                    Preset7NameL1.ReadOnly = True
                    Preset7ShowList.Enabled = False
                Case PresetEmpty(7)
                    Preset7ShowList.ForeColor = SystemColors.WindowText
                    Preset7NameL1.ReadOnly = True
                    Preset7ShowList.Enabled = True
                Case Else
                    Preset7ShowList.ForeColor = SystemColors.WindowText
                    Preset7NameL1.ReadOnly = False
                    Preset7ShowList.Enabled = True
            End Select
        End If

        ' Slot 8 on the Preset8 controls. The index passed to PresetNameL1Text,
        ' PresetNameL2AutoText, PresetShowText, PresetChem4, LoadLockPresetVal and PresetEmpty
        ' must match the control number; here every call uses 8.
        If PNum = 8 Or ForceAll Then
            Preset8NameL1.Text = PresetNameL1Text(8)
            Preset8NameL2.Text = PresetNameL2AutoText(8)
            Preset8ShowList.Text = PresetShowText(8)
            Preset8Chem.Text = PresetChem4(8)

            ' Example for slot 8 when locked and empty: LoadLockPresetVal(8) is True, so the
            ' second Case wins and the toggle is disabled. PresetEmpty(8) is not consulted because
            ' Select Case stops at the first match.
            Select Case True
                Case Preset8ShowList.Text = "Hide"
                    Preset8ShowList.ForeColor = Color.Red
                    Preset8NameL1.ReadOnly = True
                    Preset8ShowList.Enabled = True
                Case LoadLockPresetVal(8)
                    Preset8ShowList.ForeColor = SystemColors.WindowText
                    Preset8NameL1.ReadOnly = True
                    Preset8ShowList.Enabled = False
                Case PresetEmpty(8)
                    Preset8ShowList.ForeColor = SystemColors.WindowText
                    Preset8NameL1.ReadOnly = True
                    Preset8ShowList.Enabled = True
                Case Else
                    Preset8ShowList.ForeColor = SystemColors.WindowText
                    Preset8NameL1.ReadOnly = False
                    Preset8ShowList.Enabled = True
            End Select
        End If


        ' Slot 9 on the Preset9 controls. The blank line above has no effect: each block is a
        ' separate If, and the ForceAll order is simply the order the blocks appear in.
        If PNum = 9 Or ForceAll Then
            Preset9NameL1.Text = PresetNameL1Text(9)
            Preset9NameL2.Text = PresetNameL2AutoText(9)
            Preset9ShowList.Text = PresetShowText(9)
            Preset9Chem.Text = PresetChem4(9)

            ' Slot 9 follows the same rules. A change in LoadLockPresetVal(9) only shows on screen
            ' after this method runs again for slot 9 or with ForceAll, because these properties
            ' are set nowhere else in this method.
            Select Case True
                Case Preset9ShowList.Text = "Hide"
                    Preset9ShowList.ForeColor = Color.Red
                    Preset9NameL1.ReadOnly = True
                    Preset9ShowList.Enabled = True
                Case LoadLockPresetVal(9)
                    Preset9ShowList.ForeColor = SystemColors.WindowText
                    Preset9NameL1.ReadOnly = True
                    Preset9ShowList.Enabled = False
                Case PresetEmpty(9)
                    Preset9ShowList.ForeColor = SystemColors.WindowText
                    Preset9NameL1.ReadOnly = True
                    Preset9ShowList.Enabled = True
                Case Else
                    Preset9ShowList.ForeColor = SystemColors.WindowText
                    Preset9NameL1.ReadOnly = False
                    Preset9ShowList.Enabled = True
            End Select
        End If

        ' Slot 10 is drawn on the Preset10 controls. Comparing a Short PNum with the literal 10
        ' widens both sides, so PNum = 10 matches exactly and no other value does.
        If PNum = 10 Or ForceAll Then
            Preset10NameL1.Text = PresetNameL1Text(10)
            Preset10NameL2.Text = PresetNameL2AutoText(10)
            Preset10ShowList.Text = PresetShowText(10)
            Preset10Chem.Text = PresetChem4(10)

            ' Traced for slot 10 with text "Show", no lock and PresetEmpty(10) False: the first
            ' three Cases fail, and Case Else gives an editable name and an enabled toggle in
            ' WindowText.
            Select Case True
                Case Preset10ShowList.Text = "Hide"
                    Preset10ShowList.ForeColor = Color.Red
                    Preset10NameL1.ReadOnly = True
                    Preset10ShowList.Enabled = True
                Case LoadLockPresetVal(10)
                    Preset10ShowList.ForeColor = SystemColors.WindowText
                    Preset10NameL1.ReadOnly = True
                    Preset10ShowList.Enabled = False
                Case PresetEmpty(10)
                    Preset10ShowList.ForeColor = SystemColors.WindowText
                    Preset10NameL1.ReadOnly = True
                    Preset10ShowList.Enabled = True
                Case Else
                    Preset10ShowList.ForeColor = SystemColors.WindowText
                    Preset10NameL1.ReadOnly = False
                    Preset10ShowList.Enabled = True
            End Select
        End If

        ' Slot 11 on the Preset11 controls. Each block reads its slot's values fresh from the
        ' per-slot sources, so the screen reflects those values at the moment this block runs.
        If PNum = 11 Or ForceAll Then
            Preset11NameL1.Text = PresetNameL1Text(11)
            Preset11NameL2.Text = PresetNameL2AutoText(11)
            Preset11ShowList.Text = PresetShowText(11)
            Preset11Chem.Text = PresetChem4(11)

            ' For slot 11, red appears only through the Hide branch. Every other branch resets
            ' ForeColor to SystemColors.WindowText, so a slot that stops being hidden loses its
            ' red colour on the next refresh.
            Select Case True
                Case Preset11ShowList.Text = "Hide"
                    Preset11ShowList.ForeColor = Color.Red
                    Preset11NameL1.ReadOnly = True
                    Preset11ShowList.Enabled = True
                Case LoadLockPresetVal(11)
                    Preset11ShowList.ForeColor = SystemColors.WindowText
                    Preset11NameL1.ReadOnly = True
                    Preset11ShowList.Enabled = False
                Case PresetEmpty(11)
                    Preset11ShowList.ForeColor = SystemColors.WindowText
                    Preset11NameL1.ReadOnly = True
                    Preset11ShowList.Enabled = True
                Case Else
                    Preset11ShowList.ForeColor = SystemColors.WindowText
                    Preset11NameL1.ReadOnly = False
                    Preset11ShowList.Enabled = True
            End Select
        End If

        ' Slot 12 on the Preset12 controls. A caller that changes only slot 12 can pass PNum = 12
        ' with ForceAll False and avoid rewriting the other slots.
        If PNum = 12 Or ForceAll Then
            Preset12NameL1.Text = PresetNameL1Text(12)
            Preset12NameL2.Text = PresetNameL2AutoText(12)
            Preset12ShowList.Text = PresetShowText(12)
            Preset12Chem.Text = PresetChem4(12)

            ' Example for slot 12: locked and not hidden gives a read-only name and a disabled
            ' toggle. Once LoadLockPresetVal(12) turns False and PresetEmpty(12) is False, the
            ' next refresh makes the name editable again through Case Else.
            Select Case True
                Case Preset12ShowList.Text = "Hide"
                    Preset12ShowList.ForeColor = Color.Red
                    Preset12NameL1.ReadOnly = True
                    Preset12ShowList.Enabled = True
                Case LoadLockPresetVal(12)
                    Preset12ShowList.ForeColor = SystemColors.WindowText
                    Preset12NameL1.ReadOnly = True
                    Preset12ShowList.Enabled = False
                Case PresetEmpty(12)
                    Preset12ShowList.ForeColor = SystemColors.WindowText
                    Preset12NameL1.ReadOnly = True
                    Preset12ShowList.Enabled = True
                Case Else
                    Preset12ShowList.ForeColor = SystemColors.WindowText
                    Preset12NameL1.ReadOnly = False
                    Preset12ShowList.Enabled = True
            End Select
        End If

        ' Slot 13 on the Preset13 controls. The If runs for PNum = 13 or a full refresh; any other
        ' PNum leaves these four controls untouched.
        If PNum = 13 Or ForceAll Then
            Preset13NameL1.Text = PresetNameL1Text(13)
            Preset13NameL2.Text = PresetNameL2AutoText(13)
            Preset13ShowList.Text = PresetShowText(13)
            Preset13Chem.Text = PresetChem4(13)

            ' For slot 13, the enabled toggle is the common case: only the lock branch disables
            ' it. The name box, by contrast, is editable only in the final branch.
            Select Case True
                Case Preset13ShowList.Text = "Hide"
                    Preset13ShowList.ForeColor = Color.Red
                    Preset13NameL1.ReadOnly = True
                    Preset13ShowList.Enabled = True
                Case LoadLockPresetVal(13)
                    Preset13ShowList.ForeColor = SystemColors.WindowText
                    Preset13NameL1.ReadOnly = True
                    Preset13ShowList.Enabled = False
                Case PresetEmpty(13)
                    Preset13ShowList.ForeColor = SystemColors.WindowText
                    Preset13NameL1.ReadOnly = True
                    Preset13ShowList.Enabled = True
                Case Else
                    Preset13ShowList.ForeColor = SystemColors.WindowText
                    Preset13NameL1.ReadOnly = False
                    Preset13ShowList.Enabled = True
            End Select
        End If

        ' Slot 14 on the Preset14 controls. Setting ShowList.Text before the Select means the
        ' branch always agrees with the text the user sees in the toggle.
        If PNum = 14 Or ForceAll Then
            Preset14NameL1.Text = PresetNameL1Text(14)
            Preset14NameL2.Text = PresetNameL2AutoText(14)
            Preset14ShowList.Text = PresetShowText(14)
            Preset14Chem.Text = PresetChem4(14)

            ' Traced for slot 14 with text "Hide" and LoadLockPresetVal(14) True: the first Case
            ' wins, giving red, a read-only name and an enabled toggle, even though the slot is
            ' locked.
            Select Case True
                Case Preset14ShowList.Text = "Hide"
                    Preset14ShowList.ForeColor = Color.Red
                    Preset14NameL1.ReadOnly = True
                    Preset14ShowList.Enabled = True
                Case LoadLockPresetVal(14)
                    Preset14ShowList.ForeColor = SystemColors.WindowText
                    Preset14NameL1.ReadOnly = True
                    Preset14ShowList.Enabled = False
                Case PresetEmpty(14)
                    Preset14ShowList.ForeColor = SystemColors.WindowText
                    Preset14NameL1.ReadOnly = True
                    Preset14ShowList.Enabled = True
                Case Else
                    Preset14ShowList.ForeColor = SystemColors.WindowText
                    Preset14NameL1.ReadOnly = False
                    Preset14ShowList.Enabled = True
            End Select
        End If

        ' Slot 15 on the Preset15 controls. As with every block in this range, no developer flag
        ' is checked, so slots 1 to 25 behave the same whatever MyDeveloper holds.
        If PNum = 15 Or ForceAll Then
            Preset15NameL1.Text = PresetNameL1Text(15)
            Preset15NameL2.Text = PresetNameL2AutoText(15)
            Preset15ShowList.Text = PresetShowText(15)
            Preset15Chem.Text = PresetChem4(15)

            ' For slot 15, the decision uses the lock before emptiness. Reordering these two Cases
            ' would change locked empty slots from a disabled toggle to an enabled one.
            Select Case True
                Case Preset15ShowList.Text = "Hide"
                    Preset15ShowList.ForeColor = Color.Red
                    Preset15NameL1.ReadOnly = True
                    Preset15ShowList.Enabled = True
                Case LoadLockPresetVal(15)
                    Preset15ShowList.ForeColor = SystemColors.WindowText
                    Preset15NameL1.ReadOnly = True
                    Preset15ShowList.Enabled = False
                Case PresetEmpty(15)
                    Preset15ShowList.ForeColor = SystemColors.WindowText
                    Preset15NameL1.ReadOnly = True
                    Preset15ShowList.Enabled = True
                Case Else
                    Preset15ShowList.ForeColor = SystemColors.WindowText
                    Preset15NameL1.ReadOnly = False
                    Preset15ShowList.Enabled = True
            End Select
        End If

        ' Slot 16 on the Preset16 controls. The block writes NameL1, NameL2, ShowList and Chem in
        ' the same order as every other block, which keeps the ShowList assignment ahead of the
        ' tests that read it.
        If PNum = 16 Or ForceAll Then
            Preset16NameL1.Text = PresetNameL1Text(16)
            Preset16NameL2.Text = PresetNameL2AutoText(16)
            Preset16ShowList.Text = PresetShowText(16)
            Preset16Chem.Text = PresetChem4(16)

            ' Example for slot 16: an empty, unlocked slot whose text is not "Hide" ends with a
            ' read-only name and an enabled toggle, the state the inline comment on slot 1 refers
            ' to.
            Select Case True
                Case Preset16ShowList.Text = "Hide"
                    Preset16ShowList.ForeColor = Color.Red
                    Preset16NameL1.ReadOnly = True
                    Preset16ShowList.Enabled = True
                Case LoadLockPresetVal(16)
                    Preset16ShowList.ForeColor = SystemColors.WindowText
                    Preset16NameL1.ReadOnly = True
                    Preset16ShowList.Enabled = False
                Case PresetEmpty(16)
                    Preset16ShowList.ForeColor = SystemColors.WindowText
                    Preset16NameL1.ReadOnly = True
                    Preset16ShowList.Enabled = True
                Case Else
                    Preset16ShowList.ForeColor = SystemColors.WindowText
                    Preset16NameL1.ReadOnly = False
                    Preset16ShowList.Enabled = True
            End Select
        End If

        ' Slot 17 on the Preset17 controls. With ForceAll True, this block runs after the first
        ' sixteen, and a ForceAll call rewrites it even if nothing about slot 17 changed.
        If PNum = 17 Or ForceAll Then
            Preset17NameL1.Text = PresetNameL1Text(17)
            Preset17NameL2.Text = PresetNameL2AutoText(17)
            Preset17ShowList.Text = PresetShowText(17)
            Preset17Chem.Text = PresetChem4(17)

            ' Slot 17 uses the same four branches. Because each branch assigns all three
            ' properties, the final state depends only on the current ShowList text,
            ' LoadLockPresetVal(17) and PresetEmpty(17), never on the previous state.
            Select Case True
                Case Preset17ShowList.Text = "Hide"
                    Preset17ShowList.ForeColor = Color.Red
                    Preset17NameL1.ReadOnly = True
                    Preset17ShowList.Enabled = True
                Case LoadLockPresetVal(17)
                    Preset17ShowList.ForeColor = SystemColors.WindowText
                    Preset17NameL1.ReadOnly = True
                    Preset17ShowList.Enabled = False
                Case PresetEmpty(17)
                    Preset17ShowList.ForeColor = SystemColors.WindowText
                    Preset17NameL1.ReadOnly = True
                    Preset17ShowList.Enabled = True
                Case Else
                    Preset17ShowList.ForeColor = SystemColors.WindowText
                    Preset17NameL1.ReadOnly = False
                    Preset17ShowList.Enabled = True
            End Select
        End If

        ' Slot 18 on the Preset18 controls. A PNum of 18 selects only this block among the
        ' literal-numbered ones; the blocks keyed by named values further down run if their value
        ' also equals 18.
        If PNum = 18 Or ForceAll Then
            Preset18NameL1.Text = PresetNameL1Text(18)
            Preset18NameL2.Text = PresetNameL2AutoText(18)
            Preset18ShowList.Text = PresetShowText(18)
            Preset18Chem.Text = PresetChem4(18)

            ' Traced for slot 18 with a plain, unlocked, non-empty slot: Case Else makes
            ' Preset18NameL1 editable, the only route to an editable name in this block.
            Select Case True
                Case Preset18ShowList.Text = "Hide"
                    Preset18ShowList.ForeColor = Color.Red
                    Preset18NameL1.ReadOnly = True
                    Preset18ShowList.Enabled = True
                Case LoadLockPresetVal(18)
                    Preset18ShowList.ForeColor = SystemColors.WindowText
                    Preset18NameL1.ReadOnly = True
                    Preset18ShowList.Enabled = False
                Case PresetEmpty(18)
                    Preset18ShowList.ForeColor = SystemColors.WindowText
                    Preset18NameL1.ReadOnly = True
                    Preset18ShowList.Enabled = True
                Case Else
                    Preset18ShowList.ForeColor = SystemColors.WindowText
                    Preset18NameL1.ReadOnly = False
                    Preset18ShowList.Enabled = True
            End Select
        End If

        ' Slot 19 on the Preset19 controls. Its values are taken at index 19 from every per-slot
        ' source, matching the control number one-to-one as throughout slots 1 to 25.
        If PNum = 19 Or ForceAll Then
            Preset19NameL1.Text = PresetNameL1Text(19)
            Preset19NameL2.Text = PresetNameL2AutoText(19)
            Preset19ShowList.Text = PresetShowText(19)
            Preset19Chem.Text = PresetChem4(19)

            ' For slot 19, a hidden slot always gets an enabled toggle. This holds whatever the
            ' lock or empty state, because the Hide Case is tested first.
            Select Case True
                Case Preset19ShowList.Text = "Hide"
                    Preset19ShowList.ForeColor = Color.Red
                    Preset19NameL1.ReadOnly = True
                    Preset19ShowList.Enabled = True
                Case LoadLockPresetVal(19)
                    Preset19ShowList.ForeColor = SystemColors.WindowText
                    Preset19NameL1.ReadOnly = True
                    Preset19ShowList.Enabled = False
                Case PresetEmpty(19)
                    Preset19ShowList.ForeColor = SystemColors.WindowText
                    Preset19NameL1.ReadOnly = True
                    Preset19ShowList.Enabled = True
                Case Else
                    Preset19ShowList.ForeColor = SystemColors.WindowText
                    Preset19NameL1.ReadOnly = False
                    Preset19ShowList.Enabled = True
            End Select
        End If

        ' Slot 20 on the Preset20 controls. Only the controls for the matched slot are touched, so
        ' a single-slot call costs one block of control updates plus the If tests.
        If PNum = 20 Or ForceAll Then
            Preset20NameL1.Text = PresetNameL1Text(20)
            Preset20NameL2.Text = PresetNameL2AutoText(20)
            Preset20ShowList.Text = PresetShowText(20)
            Preset20Chem.Text = PresetChem4(20)

            ' Example for slot 20: text "Hide" gives red, with Preset20NameL1 read-only and
            ' Preset20ShowList enabled. Clearing the hide state and refreshing slot 20 again
            ' restores WindowText.
            Select Case True
                Case Preset20ShowList.Text = "Hide"
                    Preset20ShowList.ForeColor = Color.Red
                    Preset20NameL1.ReadOnly = True
                    Preset20ShowList.Enabled = True
                Case LoadLockPresetVal(20)
                    Preset20ShowList.ForeColor = SystemColors.WindowText
                    Preset20NameL1.ReadOnly = True
                    Preset20ShowList.Enabled = False
                Case PresetEmpty(20)
                    Preset20ShowList.ForeColor = SystemColors.WindowText
                    Preset20NameL1.ReadOnly = True
                    Preset20ShowList.Enabled = True
                Case Else
                    Preset20ShowList.ForeColor = SystemColors.WindowText
                    Preset20NameL1.ReadOnly = False
                    Preset20ShowList.Enabled = True
            End Select
        End If

        ' Slot 21 on the Preset21 controls, refreshed for PNum = 21 or a full pass.
        If PNum = 21 Or ForceAll Then
            Preset21NameL1.Text = PresetNameL1Text(21)
            Preset21NameL2.Text = PresetNameL2AutoText(21)
            Preset21ShowList.Text = PresetShowText(21)
            Preset21Chem.Text = PresetChem4(21)

            ' For slot 21, the three non-editable branches differ only in colour and toggle state:
            ' red with an enabled toggle for Hide, a disabled toggle for the lock, and an enabled
            ' toggle for empty.
            Select Case True
                Case Preset21ShowList.Text = "Hide"
                    Preset21ShowList.ForeColor = Color.Red
                    Preset21NameL1.ReadOnly = True
                    Preset21ShowList.Enabled = True
                Case LoadLockPresetVal(21)
                    Preset21ShowList.ForeColor = SystemColors.WindowText
                    Preset21NameL1.ReadOnly = True
                    Preset21ShowList.Enabled = False
                Case PresetEmpty(21)
                    Preset21ShowList.ForeColor = SystemColors.WindowText
                    Preset21NameL1.ReadOnly = True
                    Preset21ShowList.Enabled = True
                Case Else
                    Preset21ShowList.ForeColor = SystemColors.WindowText
                    Preset21NameL1.ReadOnly = False
                    Preset21ShowList.Enabled = True
            End Select
        End If

        ' Slot 22 on the Preset22 controls. Its data calls all use index 22; a copied block that
        ' kept an old index would show another slot's values on these controls.
        If PNum = 22 Or ForceAll Then
            Preset22NameL1.Text = PresetNameL1Text(22)
            Preset22NameL2.Text = PresetNameL2AutoText(22)
            Preset22ShowList.Text = PresetShowText(22)
            Preset22Chem.Text = PresetChem4(22)

            ' Traced for slot 22, locked and not hidden: the lock branch disables the toggle, so
            ' the show state of slot 22 cannot be changed from this control until the lock clears
            ' and the slot is refreshed.
            Select Case True
                Case Preset22ShowList.Text = "Hide"
                    Preset22ShowList.ForeColor = Color.Red
                    Preset22NameL1.ReadOnly = True
                    Preset22ShowList.Enabled = True
                Case LoadLockPresetVal(22)
                    Preset22ShowList.ForeColor = SystemColors.WindowText
                    Preset22NameL1.ReadOnly = True
                    Preset22ShowList.Enabled = False
                Case PresetEmpty(22)
                    Preset22ShowList.ForeColor = SystemColors.WindowText
                    Preset22NameL1.ReadOnly = True
                    Preset22ShowList.Enabled = True
                Case Else
                    Preset22ShowList.ForeColor = SystemColors.WindowText
                    Preset22NameL1.ReadOnly = False
                    Preset22ShowList.Enabled = True
            End Select
        End If

        ' Slot 23 on the Preset23 controls. Its logic is the same as the other blocks for slots 1
        ' to 25, including the ShowList text being written before it is tested.
        If PNum = 23 Or ForceAll Then
            Preset23NameL1.Text = PresetNameL1Text(23)
            Preset23NameL2.Text = PresetNameL2AutoText(23)
            Preset23ShowList.Text = PresetShowText(23)
            Preset23Chem.Text = PresetChem4(23)

            ' For slot 23, the branch sets only ForeColor, ReadOnly and Enabled. The text values
            ' written above stay as they are in every branch.
            Select Case True
                Case Preset23ShowList.Text = "Hide"
                    Preset23ShowList.ForeColor = Color.Red
                    Preset23NameL1.ReadOnly = True
                    Preset23ShowList.Enabled = True
                Case LoadLockPresetVal(23)
                    Preset23ShowList.ForeColor = SystemColors.WindowText
                    Preset23NameL1.ReadOnly = True
                    Preset23ShowList.Enabled = False
                Case PresetEmpty(23)
                    Preset23ShowList.ForeColor = SystemColors.WindowText
                    Preset23NameL1.ReadOnly = True
                    Preset23ShowList.Enabled = True
                Case Else
                    Preset23ShowList.ForeColor = SystemColors.WindowText
                    Preset23NameL1.ReadOnly = False
                    Preset23ShowList.Enabled = True
            End Select
        End If

        ' Slot 24 on the Preset24 controls, refreshed for PNum = 24 or when ForceAll is set.
        If PNum = 24 Or ForceAll Then
            Preset24NameL1.Text = PresetNameL1Text(24)
            Preset24NameL2.Text = PresetNameL2AutoText(24)
            Preset24ShowList.Text = PresetShowText(24)
            Preset24Chem.Text = PresetChem4(24)

            ' Example for slot 24 with PresetEmpty(24) True and no lock: the result is a read-only
            ' name with an enabled toggle in WindowText.
            Select Case True
                Case Preset24ShowList.Text = "Hide"
                    Preset24ShowList.ForeColor = Color.Red
                    Preset24NameL1.ReadOnly = True
                    Preset24ShowList.Enabled = True
                Case LoadLockPresetVal(24)
                    Preset24ShowList.ForeColor = SystemColors.WindowText
                    Preset24NameL1.ReadOnly = True
                    Preset24ShowList.Enabled = False
                Case PresetEmpty(24)
                    Preset24ShowList.ForeColor = SystemColors.WindowText
                    Preset24NameL1.ReadOnly = True
                    Preset24ShowList.Enabled = True
                Case Else
                    Preset24ShowList.ForeColor = SystemColors.WindowText
                    Preset24NameL1.ReadOnly = False
                    Preset24ShowList.Enabled = True
            End Select
        End If

        ' Slot 25 is the last slot drawn on the PresetN controls. From slot 26 on, slot 25 + k is
        ' drawn on PresetTk.
        If PNum = 25 Or ForceAll Then
            Preset25NameL1.Text = PresetNameL1Text(25)
            Preset25NameL2.Text = PresetNameL2AutoText(25)
            Preset25ShowList.Text = PresetShowText(25)
            Preset25Chem.Text = PresetChem4(25)

            ' Slot 25 closes the range that ignores the developer flag. The blocks after it add
            ' the MyDeveloper test and a different rule order.
            Select Case True
                Case Preset25ShowList.Text = "Hide"
                    Preset25ShowList.ForeColor = Color.Red
                    Preset25NameL1.ReadOnly = True
                    Preset25ShowList.Enabled = True
                Case LoadLockPresetVal(25)
                    Preset25ShowList.ForeColor = SystemColors.WindowText
                    Preset25NameL1.ReadOnly = True
                    Preset25ShowList.Enabled = False
                Case PresetEmpty(25)
                    Preset25ShowList.ForeColor = SystemColors.WindowText
                    Preset25NameL1.ReadOnly = True
                    Preset25ShowList.Enabled = True
                Case Else
                    Preset25ShowList.ForeColor = SystemColors.WindowText
                    Preset25NameL1.ReadOnly = False
                    Preset25ShowList.Enabled = True
            End Select
        End If


        ' Slot 26 is the first slot drawn on the PresetT controls: slot 26 uses PresetT1, and so
        ' on up to slot 75 on PresetT50. The data calls use the slot number, and the control names
        ' use the slot number minus 25.
        If PNum = 26 Or ForceAll Then
            PresetT1NameL1.Text = PresetNameL1Text(26)
            PresetT1NameL2.Text = PresetNameL2AutoText(26)
            PresetT1ShowList.Text = PresetShowText(26)
            PresetT1Chem.Text = PresetChem4(26)

            ' In this range, the developer state also sets the PresetNumT1 label's cursor. The
            ' label gets SizeNS when MyDeveloper is True and the default cursor otherwise. Both
            ' branches assign, so turning developer mode off resets the cursor on the next
            ' refresh.
            If MyDeveloper Then
                PresetNumT1.Cursor = Cursors.SizeNS
            Else
                PresetNumT1.Cursor = Cursors.Default
            End If
            ' The rule order differs from slots 1 to 25 because the disabling test comes first. A
            ' hidden slot in a non-developer session takes this branch and shows WindowText rather
            ' than red. The Hide test is reached only with MyDeveloper True, text other than
            ' "Empty" and no lock.
            Select Case True
                ' Or does not short-circuit, so the text comparison, Not MyDeveloper and
                ' LoadLockPresetVal(26) are all evaluated even when the first is already True.
                ' Example: developer off and text "Hide" make the expression True, so the toggle
                ' is disabled, the name is read-only and the colour is WindowText.
                Case PresetT1ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(26)
                    PresetT1ShowList.ForeColor = SystemColors.WindowText
                    PresetT1NameL1.ReadOnly = True
                    PresetT1ShowList.Enabled = False
                ' This Case is reached only with MyDeveloper True, text other than "Empty" and
                ' LoadLockPresetVal(26) False. Only then does a hidden slot in this range turn
                ' red.
                Case PresetT1ShowList.Text = "Hide"
                    PresetT1ShowList.ForeColor = Color.Red
                    PresetT1NameL1.ReadOnly = True
                    PresetT1ShowList.Enabled = True
                ' Case Else is the only editable state here, and it requires developer mode.
                ' Without MyDeveloper, no slot from 26 to 75 ever gets an editable name or an
                ' enabled toggle.
                Case Else
                    PresetT1ShowList.ForeColor = SystemColors.WindowText
                    PresetT1NameL1.ReadOnly = False
                    PresetT1ShowList.Enabled = True
            End Select
        End If

        ' Slot 27 is drawn on the PresetT2 controls. Emptiness in this range is judged from the
        ' ShowList text "Empty", not from PresetEmpty as in slots 1 to 25.
        If PNum = 27 Or ForceAll Then
            PresetT2NameL1.Text = PresetNameL1Text(27)
            PresetT2NameL2.Text = PresetNameL2AutoText(27)
            PresetT2ShowList.Text = PresetShowText(27)
            PresetT2Chem.Text = PresetChem4(27)

            ' The cursor is decided before the Select and does not depend on the slot's lock or
            ' hide state. A locked slot in developer mode still shows SizeNS on PresetNumT2.
            If MyDeveloper Then
                PresetNumT2.Cursor = Cursors.SizeNS
            Else
                PresetNumT2.Cursor = Cursors.Default
            End If
            ' Example for slot 27 in developer mode: text "Show" with LoadLockPresetVal(27) False
            ' fails the first two Cases, so PresetT2NameL1 becomes editable and the toggle is
            ' enabled.
            Select Case True
                Case PresetT2ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(27)
                    PresetT2ShowList.ForeColor = SystemColors.WindowText
                    PresetT2NameL1.ReadOnly = True
                    PresetT2ShowList.Enabled = False
                Case PresetT2ShowList.Text = "Hide"
                    PresetT2ShowList.ForeColor = Color.Red
                    PresetT2NameL1.ReadOnly = True
                    PresetT2ShowList.Enabled = True
                Case Else
                    PresetT2ShowList.ForeColor = SystemColors.WindowText
                    PresetT2NameL1.ReadOnly = False
                    PresetT2ShowList.Enabled = True
            End Select
        End If

        ' Slot 28 is drawn on the PresetT3 controls and refreshed for PNum = 28 or ForceAll.
        If PNum = 28 Or ForceAll Then
            PresetT3NameL1.Text = PresetNameL1Text(28)
            PresetT3NameL2.Text = PresetNameL2AutoText(28)
            PresetT3ShowList.Text = PresetShowText(28)
            PresetT3Chem.Text = PresetChem4(28)

            If MyDeveloper Then
                PresetNumT3.Cursor = Cursors.SizeNS
            Else
                PresetNumT3.Cursor = Cursors.Default
            End If
            ' For slot 28, a locked slot is disabled in this range whether or not developer mode
            ' is on, because the lock is one of the three Or-ed conditions in the first Case.
            Select Case True
                Case PresetT3ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(28)
                    PresetT3ShowList.ForeColor = SystemColors.WindowText
                    PresetT3NameL1.ReadOnly = True
                    PresetT3ShowList.Enabled = False
                Case PresetT3ShowList.Text = "Hide"
                    PresetT3ShowList.ForeColor = Color.Red
                    PresetT3NameL1.ReadOnly = True
                    PresetT3ShowList.Enabled = True
                Case Else
                    PresetT3ShowList.ForeColor = SystemColors.WindowText
                    PresetT3NameL1.ReadOnly = False
                    PresetT3ShowList.Enabled = True
            End Select
        End If

        ' Slot 29 is drawn on the PresetT4 controls. Its four text values are written before the
        ' developer and lock tests, so a disabled slot still shows its current name and Chem text.
        If PNum = 29 Or ForceAll Then
            PresetT4NameL1.Text = PresetNameL1Text(29)
            PresetT4NameL2.Text = PresetNameL2AutoText(29)
            PresetT4ShowList.Text = PresetShowText(29)
            PresetT4Chem.Text = PresetChem4(29)

            If MyDeveloper Then
                PresetNumT4.Cursor = Cursors.SizeNS
            Else
                PresetNumT4.Cursor = Cursors.Default
            End If
            ' Example for slot 29 with developer mode on and text "Empty": the first Case matches
            ' through the text alone, so the toggle is disabled even though no lock is set.
            Select Case True
                Case PresetT4ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(29)
                    PresetT4ShowList.ForeColor = SystemColors.WindowText
                    PresetT4NameL1.ReadOnly = True
                    PresetT4ShowList.Enabled = False
                Case PresetT4ShowList.Text = "Hide"
                    PresetT4ShowList.ForeColor = Color.Red
                    PresetT4NameL1.ReadOnly = True
                    PresetT4ShowList.Enabled = True
                Case Else
                    PresetT4ShowList.ForeColor = SystemColors.WindowText
                    PresetT4NameL1.ReadOnly = False
                    PresetT4ShowList.Enabled = True
            End Select
        End If

        ' Slot 30 is drawn on the PresetT5 controls. MyDeveloper was fixed at the top of the
        ' method, so every block in this range uses the same value within one call.
        If PNum = 30 Or ForceAll Then
            PresetT5NameL1.Text = PresetNameL1Text(30)
            PresetT5NameL2.Text = PresetNameL2AutoText(30)
            PresetT5ShowList.Text = PresetShowText(30)
            PresetT5Chem.Text = PresetChem4(30)

            If MyDeveloper Then
                PresetNumT5.Cursor = Cursors.SizeNS
            Else
                PresetNumT5.Cursor = Cursors.Default
            End If
            ' For slot 30, the disabled branch is the default outcome. A slot needs developer
            ' mode, text other than "Empty" and no lock to reach either of the other two branches.
            Select Case True
                Case PresetT5ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(30)
                    PresetT5ShowList.ForeColor = SystemColors.WindowText
                    PresetT5NameL1.ReadOnly = True
                    PresetT5ShowList.Enabled = False
                Case PresetT5ShowList.Text = "Hide"
                    PresetT5ShowList.ForeColor = Color.Red
                    PresetT5NameL1.ReadOnly = True
                    PresetT5ShowList.Enabled = True
                Case Else
                    PresetT5ShowList.ForeColor = SystemColors.WindowText
                    PresetT5NameL1.ReadOnly = False
                    PresetT5ShowList.Enabled = True
            End Select
        End If

        ' Slot 31 is drawn on the PresetT6 controls and refreshed for PNum = 31 or a full pass.
        If PNum = 31 Or ForceAll Then
            PresetT6NameL1.Text = PresetNameL1Text(31)
            PresetT6NameL2.Text = PresetNameL2AutoText(31)
            PresetT6ShowList.Text = PresetShowText(31)
            PresetT6Chem.Text = PresetChem4(31)

            If MyDeveloper Then
                PresetNumT6.Cursor = Cursors.SizeNS
            Else
                PresetNumT6.Cursor = Cursors.Default
            End If
            ' Traced for slot 31 with developer mode on, text "Hide" and no lock: the first Case
            ' is False, so the second Case turns the toggle red and keeps it enabled, with a
            ' read-only name.
            Select Case True
                Case PresetT6ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(31)
                    PresetT6ShowList.ForeColor = SystemColors.WindowText
                    PresetT6NameL1.ReadOnly = True
                    PresetT6ShowList.Enabled = False
                Case PresetT6ShowList.Text = "Hide"
                    PresetT6ShowList.ForeColor = Color.Red
                    PresetT6NameL1.ReadOnly = True
                    PresetT6ShowList.Enabled = True
                Case Else
                    PresetT6ShowList.ForeColor = SystemColors.WindowText
                    PresetT6NameL1.ReadOnly = False
                    PresetT6ShowList.Enabled = True
            End Select
        End If

        ' Slot 32 is drawn on the PresetT7 controls. The cursor and the Select both read
        ' MyDeveloper, so changing the developer state needs a refresh of this slot before the
        ' screen follows.
        If PNum = 32 Or ForceAll Then
            PresetT7NameL1.Text = PresetNameL1Text(32)
            PresetT7NameL2.Text = PresetNameL2AutoText(32)
            PresetT7ShowList.Text = PresetShowText(32)
            PresetT7Chem.Text = PresetChem4(32)

            If MyDeveloper Then
                PresetNumT7.Cursor = Cursors.SizeNS
            Else
                PresetNumT7.Cursor = Cursors.Default
            End If
            ' For slot 32, each branch again sets ForeColor, ReadOnly and Enabled together, so the
            ' result depends only on the current text, MyDeveloper and LoadLockPresetVal(32).
            Select Case True
                Case PresetT7ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(32)
                    PresetT7ShowList.ForeColor = SystemColors.WindowText
                    PresetT7NameL1.ReadOnly = True
                    PresetT7ShowList.Enabled = False
                Case PresetT7ShowList.Text = "Hide"
                    PresetT7ShowList.ForeColor = Color.Red
                    PresetT7NameL1.ReadOnly = True
                    PresetT7ShowList.Enabled = True
                Case Else
                    PresetT7ShowList.ForeColor = SystemColors.WindowText
                    PresetT7NameL1.ReadOnly = False
                    PresetT7ShowList.Enabled = True
            End Select
        End If

        ' Slot 33 is drawn on the PresetT8 controls, refreshed for PNum = 33 or ForceAll.
        If PNum = 33 Or ForceAll Then
            PresetT8NameL1.Text = PresetNameL1Text(33)
            PresetT8NameL2.Text = PresetNameL2AutoText(33)
            PresetT8ShowList.Text = PresetShowText(33)
            PresetT8Chem.Text = PresetChem4(33)

            If MyDeveloper Then
                PresetNumT8.Cursor = Cursors.SizeNS
            Else
                PresetNumT8.Cursor = Cursors.Default
            End If
            ' Example for slot 33 with developer mode off: Not MyDeveloper is True, so the first
            ' Case matches whatever the text or lock. The toggle is disabled and the name is
            ' read-only.
            Select Case True
                Case PresetT8ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(33)
                    PresetT8ShowList.ForeColor = SystemColors.WindowText
                    PresetT8NameL1.ReadOnly = True
                    PresetT8ShowList.Enabled = False
                Case PresetT8ShowList.Text = "Hide"
                    PresetT8ShowList.ForeColor = Color.Red
                    PresetT8NameL1.ReadOnly = True
                    PresetT8ShowList.Enabled = True
                Case Else
                    PresetT8ShowList.ForeColor = SystemColors.WindowText
                    PresetT8NameL1.ReadOnly = False
                    PresetT8ShowList.Enabled = True
            End Select
        End If

        ' Slot 34 is drawn on the PresetT9 controls. Its data calls use index 34 and its controls
        ' use the number 9, the fixed offset of 25 for this range.
        If PNum = 34 Or ForceAll Then
            PresetT9NameL1.Text = PresetNameL1Text(34)
            PresetT9NameL2.Text = PresetNameL2AutoText(34)
            PresetT9ShowList.Text = PresetShowText(34)
            PresetT9Chem.Text = PresetChem4(34)

            If MyDeveloper Then
                PresetNumT9.Cursor = Cursors.SizeNS
            Else
                PresetNumT9.Cursor = Cursors.Default
            End If
            ' For slot 34, a slot that is both hidden and locked takes the first Case. It shows
            ' WindowText, not red, because the lock is tested before Hide.
            Select Case True
                Case PresetT9ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(34)
                    PresetT9ShowList.ForeColor = SystemColors.WindowText
                    PresetT9NameL1.ReadOnly = True
                    PresetT9ShowList.Enabled = False
                Case PresetT9ShowList.Text = "Hide"
                    PresetT9ShowList.ForeColor = Color.Red
                    PresetT9NameL1.ReadOnly = True
                    PresetT9ShowList.Enabled = True
                Case Else
                    PresetT9ShowList.ForeColor = SystemColors.WindowText
                    PresetT9NameL1.ReadOnly = False
                    PresetT9ShowList.Enabled = True
            End Select
        End If

        ' Slot 35 is drawn on the PresetT10 controls and refreshed for PNum = 35 or a full pass.
        If PNum = 35 Or ForceAll Then
            PresetT10NameL1.Text = PresetNameL1Text(35)
            PresetT10NameL2.Text = PresetNameL2AutoText(35)
            PresetT10ShowList.Text = PresetShowText(35)
            PresetT10Chem.Text = PresetChem4(35)

            If MyDeveloper Then
                PresetNumT10.Cursor = Cursors.SizeNS
            Else
                PresetNumT10.Cursor = Cursors.Default
            End If
            ' Traced for slot 35 in developer mode with text "Show" and LoadLockPresetVal(35)
            ' False: Case Else makes PresetT10NameL1 editable and leaves the toggle enabled in
            ' WindowText.
            Select Case True
                Case PresetT10ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(35)
                    PresetT10ShowList.ForeColor = SystemColors.WindowText
                    PresetT10NameL1.ReadOnly = True
                    PresetT10ShowList.Enabled = False
                Case PresetT10ShowList.Text = "Hide"
                    PresetT10ShowList.ForeColor = Color.Red
                    PresetT10NameL1.ReadOnly = True
                    PresetT10ShowList.Enabled = True
                Case Else
                    PresetT10ShowList.ForeColor = SystemColors.WindowText
                    PresetT10NameL1.ReadOnly = False
                    PresetT10ShowList.Enabled = True
            End Select
        End If

        ' Slot 36 is drawn on the PresetT11 controls. As in every block here, the cursor is set on
        ' the PresetNumT label, not on the name or toggle controls.
        If PNum = 36 Or ForceAll Then
            PresetT11NameL1.Text = PresetNameL1Text(36)
            PresetT11NameL2.Text = PresetNameL2AutoText(36)
            PresetT11ShowList.Text = PresetShowText(36)
            PresetT11Chem.Text = PresetChem4(36)

            If MyDeveloper Then
                PresetNumT11.Cursor = Cursors.SizeNS
            Else
                PresetNumT11.Cursor = Cursors.Default
            End If
            ' For slot 36, Hide is tested only after the disabling conditions. Red therefore marks
            ' a hidden slot only while developer mode is on and the slot is unlocked and not
            ' "Empty".
            Select Case True
                Case PresetT11ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(36)
                    PresetT11ShowList.ForeColor = SystemColors.WindowText
                    PresetT11NameL1.ReadOnly = True
                    PresetT11ShowList.Enabled = False
                Case PresetT11ShowList.Text = "Hide"
                    PresetT11ShowList.ForeColor = Color.Red
                    PresetT11NameL1.ReadOnly = True
                    PresetT11ShowList.Enabled = True
                Case Else
                    PresetT11ShowList.ForeColor = SystemColors.WindowText
                    PresetT11NameL1.ReadOnly = False
                    PresetT11ShowList.Enabled = True
            End Select
        End If

        ' Unlike its neighbours, this block compares PNum with B5RenrafenAmpsRec instead of a
        ' number literal. Its controls are always filled from slot 37 and checked against
        ' LoadLockPresetVal(37). A single-slot call runs it only when PNum equals
        ' B5RenrafenAmpsRec, and a ForceAll call always runs it.
        If PNum = B5RenrafenAmpsRec Or ForceAll Then
            PresetT12NameL1.Text = PresetNameL1Text(37)
            PresetT12NameL2.Text = PresetNameL2AutoText(37)
            PresetT12ShowList.Text = PresetShowText(37)
            PresetT12Chem.Text = PresetChem4(37)

            ' The PresetNumT12 cursor follows MyDeveloper in the same way as the other labels in
            ' this range, regardless of which condition selected the block.
            If MyDeveloper Then
                PresetNumT12.Cursor = Cursors.SizeNS
            Else
                PresetNumT12.Cursor = Cursors.Default
            End If
            ' For slot 37, the branch depends on the slot 37 values written above, so the outcome
            ' is the same whichever PNum value made this block run.
            Select Case True
                Case PresetT12ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(37)
                    PresetT12ShowList.ForeColor = SystemColors.WindowText
                    PresetT12NameL1.ReadOnly = True
                    PresetT12ShowList.Enabled = False
                Case PresetT12ShowList.Text = "Hide"
                    PresetT12ShowList.ForeColor = Color.Red
                    PresetT12NameL1.ReadOnly = True
                    PresetT12ShowList.Enabled = True
                Case Else
                    PresetT12ShowList.ForeColor = SystemColors.WindowText
                    PresetT12NameL1.ReadOnly = False
                    PresetT12ShowList.Enabled = True
            End Select
        End If

        ' This block is selected by comparing PNum with BeepAtZero rather than a literal, while
        ' the data and lock it reads are always those of slot 38 on the PresetT13 controls. It
        ' runs on a single-slot call only when PNum equals BeepAtZero, and always under ForceAll.
        If PNum = BeepAtZero Or ForceAll Then
            PresetT13NameL1.Text = PresetNameL1Text(38)
            PresetT13NameL2.Text = PresetNameL2AutoText(38)
            PresetT13ShowList.Text = PresetShowText(38)
            PresetT13Chem.Text = PresetChem4(38)

            ' The cursor for PresetNumT13 is set from MyDeveloper alone, before the Select decides
            ' editability for slot 38.
            If MyDeveloper Then
                PresetNumT13.Cursor = Cursors.SizeNS
            Else
                PresetNumT13.Cursor = Cursors.Default
            End If
            ' Example for slot 38 with developer mode on and LoadLockPresetVal(38) True: the first
            ' Case matches, the toggle is disabled and the name is read-only.
            Select Case True
                Case PresetT13ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(38)
                    PresetT13ShowList.ForeColor = SystemColors.WindowText
                    PresetT13NameL1.ReadOnly = True
                    PresetT13ShowList.Enabled = False
                Case PresetT13ShowList.Text = "Hide"
                    PresetT13ShowList.ForeColor = Color.Red
                    PresetT13NameL1.ReadOnly = True
                    PresetT13ShowList.Enabled = True
                Case Else
                    PresetT13ShowList.ForeColor = SystemColors.WindowText
                    PresetT13NameL1.ReadOnly = False
                    PresetT13ShowList.Enabled = True
            End Select
        End If

        ' Slot 39 is drawn on the PresetT14 controls and is again selected by the literal 39, so
        ' PNum = 39 or ForceAll refreshes it.
        If PNum = 39 Or ForceAll Then
            PresetT14NameL1.Text = PresetNameL1Text(39)
            PresetT14NameL2.Text = PresetNameL2AutoText(39)
            PresetT14ShowList.Text = PresetShowText(39)
            PresetT14Chem.Text = PresetChem4(39)

            If MyDeveloper Then
                PresetNumT14.Cursor = Cursors.SizeNS
            Else
                PresetNumT14.Cursor = Cursors.Default
            End If
            ' For slot 39, an "Empty" text disables the toggle even in developer mode. The slot
            ' cannot be shown or hidden from this control until its text changes and the slot is
            ' refreshed.
            Select Case True
                Case PresetT14ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(39)
                    PresetT14ShowList.ForeColor = SystemColors.WindowText
                    PresetT14NameL1.ReadOnly = True
                    PresetT14ShowList.Enabled = False
                Case PresetT14ShowList.Text = "Hide"
                    PresetT14ShowList.ForeColor = Color.Red
                    PresetT14NameL1.ReadOnly = True
                    PresetT14ShowList.Enabled = True
                Case Else
                    PresetT14ShowList.ForeColor = SystemColors.WindowText
                    PresetT14NameL1.ReadOnly = False
                    PresetT14ShowList.Enabled = True
            End Select
        End If

        ' Slot 40 is drawn on the PresetT15 controls, refreshed for PNum = 40 or ForceAll.
        If PNum = 40 Or ForceAll Then
            PresetT15NameL1.Text = PresetNameL1Text(40)
            PresetT15NameL2.Text = PresetNameL2AutoText(40)
            PresetT15ShowList.Text = PresetShowText(40)
            PresetT15Chem.Text = PresetChem4(40)

            If MyDeveloper Then
                PresetNumT15.Cursor = Cursors.SizeNS
            Else
                PresetNumT15.Cursor = Cursors.Default
            End If
            ' Traced for slot 40 with developer mode on, text "Hide" and no lock: the first Case
            ' is False, and the Hide Case gives red, a read-only name and an enabled toggle.
            Select Case True
                Case PresetT15ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(40)
                    PresetT15ShowList.ForeColor = SystemColors.WindowText
                    PresetT15NameL1.ReadOnly = True
                    PresetT15ShowList.Enabled = False
                Case PresetT15ShowList.Text = "Hide"
                    PresetT15ShowList.ForeColor = Color.Red
                    PresetT15NameL1.ReadOnly = True
                    PresetT15ShowList.Enabled = True
                Case Else
                    PresetT15ShowList.ForeColor = SystemColors.WindowText
                    PresetT15NameL1.ReadOnly = False
                    PresetT15ShowList.Enabled = True
            End Select
        End If

        ' Slot 41 is drawn on the PresetT16 controls. Its index is the same (41) in every call
        ' inside this block.
        If PNum = 41 Or ForceAll Then
            PresetT16NameL1.Text = PresetNameL1Text(41)
            PresetT16NameL2.Text = PresetNameL2AutoText(41)
            PresetT16ShowList.Text = PresetShowText(41)
            PresetT16Chem.Text = PresetChem4(41)

            If MyDeveloper Then
                PresetNumT16.Cursor = Cursors.SizeNS
            Else
                PresetNumT16.Cursor = Cursors.Default
            End If
            ' For slot 41, the three Or-ed conditions are all evaluated, so LoadLockPresetVal(41)
            ' is read even when developer mode is off and the outcome is already fixed.
            Select Case True
                Case PresetT16ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(41)
                    PresetT16ShowList.ForeColor = SystemColors.WindowText
                    PresetT16NameL1.ReadOnly = True
                    PresetT16ShowList.Enabled = False
                Case PresetT16ShowList.Text = "Hide"
                    PresetT16ShowList.ForeColor = Color.Red
                    PresetT16NameL1.ReadOnly = True
                    PresetT16ShowList.Enabled = True
                Case Else
                    PresetT16ShowList.ForeColor = SystemColors.WindowText
                    PresetT16NameL1.ReadOnly = False
                    PresetT16ShowList.Enabled = True
            End Select
        End If

        ' Slot 42 is drawn on the PresetT17 controls and refreshed for PNum = 42 or a full pass.
        If PNum = 42 Or ForceAll Then
            PresetT17NameL1.Text = PresetNameL1Text(42)
            PresetT17NameL2.Text = PresetNameL2AutoText(42)
            PresetT17ShowList.Text = PresetShowText(42)
            PresetT17Chem.Text = PresetChem4(42)

            If MyDeveloper Then
                PresetNumT17.Cursor = Cursors.SizeNS
            Else
                PresetNumT17.Cursor = Cursors.Default
            End If
            ' Example for slot 42 in developer mode, unlocked, with text "Show": Case Else makes
            ' the name editable, the only route to that state in this block.
            Select Case True
                Case PresetT17ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(42)
                    PresetT17ShowList.ForeColor = SystemColors.WindowText
                    PresetT17NameL1.ReadOnly = True
                    PresetT17ShowList.Enabled = False
                Case PresetT17ShowList.Text = "Hide"
                    PresetT17ShowList.ForeColor = Color.Red
                    PresetT17NameL1.ReadOnly = True
                    PresetT17ShowList.Enabled = True
                Case Else
                    PresetT17ShowList.ForeColor = SystemColors.WindowText
                    PresetT17NameL1.ReadOnly = False
                    PresetT17ShowList.Enabled = True
            End Select
        End If

        ' Slot 43 is drawn on the PresetT18 controls. Its cursor and editability both depend on
        ' the MyDeveloper value captured at the top of the method.
        If PNum = 43 Or ForceAll Then
            PresetT18NameL1.Text = PresetNameL1Text(43)
            PresetT18NameL2.Text = PresetNameL2AutoText(43)
            PresetT18ShowList.Text = PresetShowText(43)
            PresetT18Chem.Text = PresetChem4(43)

            If MyDeveloper Then
                PresetNumT18.Cursor = Cursors.SizeNS
            Else
                PresetNumT18.Cursor = Cursors.Default
            End If
            ' For slot 43, disabled toggles always show WindowText because the first branch resets
            ' ForeColor, even for a slot whose text is "Hide".
            Select Case True
                Case PresetT18ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(43)
                    PresetT18ShowList.ForeColor = SystemColors.WindowText
                    PresetT18NameL1.ReadOnly = True
                    PresetT18ShowList.Enabled = False
                Case PresetT18ShowList.Text = "Hide"
                    PresetT18ShowList.ForeColor = Color.Red
                    PresetT18NameL1.ReadOnly = True
                    PresetT18ShowList.Enabled = True
                Case Else
                    PresetT18ShowList.ForeColor = SystemColors.WindowText
                    PresetT18NameL1.ReadOnly = False
                    PresetT18ShowList.Enabled = True
            End Select
        End If

        ' Slot 44 is drawn on the PresetT19 controls, refreshed for PNum = 44 or ForceAll.
        If PNum = 44 Or ForceAll Then
            PresetT19NameL1.Text = PresetNameL1Text(44)
            PresetT19NameL2.Text = PresetNameL2AutoText(44)
            PresetT19ShowList.Text = PresetShowText(44)
            PresetT19Chem.Text = PresetChem4(44)

            If MyDeveloper Then
                PresetNumT19.Cursor = Cursors.SizeNS
            Else
                PresetNumT19.Cursor = Cursors.Default
            End If
            ' Traced for slot 44 with developer mode off and text "Show": Not MyDeveloper is True,
            ' so the first Case matches, the name is read-only and the toggle is disabled.
            Select Case True
                Case PresetT19ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(44)
                    PresetT19ShowList.ForeColor = SystemColors.WindowText
                    PresetT19NameL1.ReadOnly = True
                    PresetT19ShowList.Enabled = False
                Case PresetT19ShowList.Text = "Hide"
                    PresetT19ShowList.ForeColor = Color.Red
                    PresetT19NameL1.ReadOnly = True
                    PresetT19ShowList.Enabled = True
                Case Else
                    PresetT19ShowList.ForeColor = SystemColors.WindowText
                    PresetT19NameL1.ReadOnly = False
                    PresetT19ShowList.Enabled = True
            End Select
        End If


        ' Slot 45 is drawn on the PresetT20 controls. The blank line above it does not affect
        ' order, since ForceAll runs the blocks top to bottom.
        If PNum = 45 Or ForceAll Then
            PresetT20NameL1.Text = PresetNameL1Text(45)
            PresetT20NameL2.Text = PresetNameL2AutoText(45)
            PresetT20ShowList.Text = PresetShowText(45)
            PresetT20Chem.Text = PresetChem4(45)

            If MyDeveloper Then
                PresetNumT20.Cursor = Cursors.SizeNS
            Else
                PresetNumT20.Cursor = Cursors.Default
            End If
            ' For slot 45, the same three-way priority holds: the disabling conditions first, then
            ' Hide in red, then an editable slot.
            Select Case True
                Case PresetT20ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(45)
                    PresetT20ShowList.ForeColor = SystemColors.WindowText
                    PresetT20NameL1.ReadOnly = True
                    PresetT20ShowList.Enabled = False
                Case PresetT20ShowList.Text = "Hide"
                    PresetT20ShowList.ForeColor = Color.Red
                    PresetT20NameL1.ReadOnly = True
                    PresetT20ShowList.Enabled = True
                Case Else
                    PresetT20ShowList.ForeColor = SystemColors.WindowText
                    PresetT20NameL1.ReadOnly = False
                    PresetT20ShowList.Enabled = True
            End Select
        End If

        ' This block compares PNum with B5RenrafenAmpsMax rather than a literal, while its
        ' controls are always filled from slot 46 on PresetT21 and checked against
        ' LoadLockPresetVal(46). It runs for a single-slot call only when PNum equals
        ' B5RenrafenAmpsMax, and always under ForceAll.
        If PNum = B5RenrafenAmpsMax Or ForceAll Then
            PresetT21NameL1.Text = PresetNameL1Text(46)
            PresetT21NameL2.Text = PresetNameL2AutoText(46)
            PresetT21ShowList.Text = PresetShowText(46)
            PresetT21Chem.Text = PresetChem4(46)

            ' The PresetNumT21 cursor follows MyDeveloper alone, in the same way whichever PNum
            ' selected the block.
            If MyDeveloper Then
                PresetNumT21.Cursor = Cursors.SizeNS
            Else
                PresetNumT21.Cursor = Cursors.Default
            End If
            ' For slot 46, the outcome depends only on the slot 46 text written above, MyDeveloper
            ' and LoadLockPresetVal(46).
            Select Case True
                Case PresetT21ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(46)
                    PresetT21ShowList.ForeColor = SystemColors.WindowText
                    PresetT21NameL1.ReadOnly = True
                    PresetT21ShowList.Enabled = False
                Case PresetT21ShowList.Text = "Hide"
                    PresetT21ShowList.ForeColor = Color.Red
                    PresetT21NameL1.ReadOnly = True
                    PresetT21ShowList.Enabled = True
                Case Else
                    PresetT21ShowList.ForeColor = SystemColors.WindowText
                    PresetT21NameL1.ReadOnly = False
                    PresetT21ShowList.Enabled = True
            End Select
        End If

        ' Slot 47 is drawn on the PresetT22 controls and is selected again by a literal, so PNum =
        ' 47 or ForceAll refreshes it.
        If PNum = 47 Or ForceAll Then
            PresetT22NameL1.Text = PresetNameL1Text(47)
            PresetT22NameL2.Text = PresetNameL2AutoText(47)
            PresetT22ShowList.Text = PresetShowText(47)
            PresetT22Chem.Text = PresetChem4(47)

            If MyDeveloper Then
                PresetNumT22.Cursor = Cursors.SizeNS
            Else
                PresetNumT22.Cursor = Cursors.Default
            End If
            ' Example for slot 47 with developer mode on and text "Empty": the first Case matches
            ' on the text, so the toggle is disabled even with no lock.
            Select Case True
                Case PresetT22ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(47)
                    PresetT22ShowList.ForeColor = SystemColors.WindowText
                    PresetT22NameL1.ReadOnly = True
                    PresetT22ShowList.Enabled = False
                Case PresetT22ShowList.Text = "Hide"
                    PresetT22ShowList.ForeColor = Color.Red
                    PresetT22NameL1.ReadOnly = True
                    PresetT22ShowList.Enabled = True
                Case Else
                    PresetT22ShowList.ForeColor = SystemColors.WindowText
                    PresetT22NameL1.ReadOnly = False
                    PresetT22ShowList.Enabled = True
            End Select
        End If

        ' Slot 48 is drawn on the PresetT23 controls, refreshed for PNum = 48 or a full pass.
        If PNum = 48 Or ForceAll Then
            PresetT23NameL1.Text = PresetNameL1Text(48)
            PresetT23NameL2.Text = PresetNameL2AutoText(48)
            PresetT23ShowList.Text = PresetShowText(48)
            PresetT23Chem.Text = PresetChem4(48)

            If MyDeveloper Then
                PresetNumT23.Cursor = Cursors.SizeNS
            Else
                PresetNumT23.Cursor = Cursors.Default
            End If
            ' For slot 48, only Case Else clears ReadOnly. A new state added to this Select would
            ' need to set ReadOnly itself to keep the name locked.
            Select Case True
                Case PresetT23ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(48)
                    PresetT23ShowList.ForeColor = SystemColors.WindowText
                    PresetT23NameL1.ReadOnly = True
                    PresetT23ShowList.Enabled = False
                Case PresetT23ShowList.Text = "Hide"
                    PresetT23ShowList.ForeColor = Color.Red
                    PresetT23NameL1.ReadOnly = True
                    PresetT23ShowList.Enabled = True
                Case Else
                    PresetT23ShowList.ForeColor = SystemColors.WindowText
                    PresetT23NameL1.ReadOnly = False
                    PresetT23ShowList.Enabled = True
            End Select
        End If

        ' Slot 49 is drawn on the PresetT24 controls. Its four data values are written first, so
        ' the Select sees the current ShowList text for slot 49.
        If PNum = 49 Or ForceAll Then
            PresetT24NameL1.Text = PresetNameL1Text(49)
            PresetT24NameL2.Text = PresetNameL2AutoText(49)
            PresetT24ShowList.Text = PresetShowText(49)
            PresetT24Chem.Text = PresetChem4(49)

            If MyDeveloper Then
                PresetNumT24.Cursor = Cursors.SizeNS
            Else
                PresetNumT24.Cursor = Cursors.Default
            End If
            ' Traced for slot 49 in developer mode with LoadLockPresetVal(49) True and text
            ' "Hide": the first Case wins, showing WindowText with a disabled toggle rather than
            ' red.
            Select Case True
                Case PresetT24ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(49)
                    PresetT24ShowList.ForeColor = SystemColors.WindowText
                    PresetT24NameL1.ReadOnly = True
                    PresetT24ShowList.Enabled = False
                Case PresetT24ShowList.Text = "Hide"
                    PresetT24ShowList.ForeColor = Color.Red
                    PresetT24NameL1.ReadOnly = True
                    PresetT24ShowList.Enabled = True
                Case Else
                    PresetT24ShowList.ForeColor = SystemColors.WindowText
                    PresetT24NameL1.ReadOnly = False
                    PresetT24ShowList.Enabled = True
            End Select
        End If

        ' Slot 50 is drawn on the PresetT25 controls and refreshed for PNum = 50 or ForceAll.
        If PNum = 50 Or ForceAll Then
            PresetT25NameL1.Text = PresetNameL1Text(50)
            PresetT25NameL2.Text = PresetNameL2AutoText(50)
            PresetT25ShowList.Text = PresetShowText(50)
            PresetT25Chem.Text = PresetChem4(50)

            If MyDeveloper Then
                PresetNumT25.Cursor = Cursors.SizeNS
            Else
                PresetNumT25.Cursor = Cursors.Default
            End If
            ' For slot 50, red appears only in developer mode, for an unlocked slot whose text is
            ' "Hide".
            Select Case True
                Case PresetT25ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(50)
                    PresetT25ShowList.ForeColor = SystemColors.WindowText
                    PresetT25NameL1.ReadOnly = True
                    PresetT25ShowList.Enabled = False
                Case PresetT25ShowList.Text = "Hide"
                    PresetT25ShowList.ForeColor = Color.Red
                    PresetT25NameL1.ReadOnly = True
                    PresetT25ShowList.Enabled = True
                Case Else
                    PresetT25ShowList.ForeColor = SystemColors.WindowText
                    PresetT25NameL1.ReadOnly = False
                    PresetT25ShowList.Enabled = True
            End Select
        End If

        ' Slot 51 is drawn on the PresetT26 controls. Index 51 is used by all six data calls in
        ' the block.
        If PNum = 51 Or ForceAll Then
            PresetT26NameL1.Text = PresetNameL1Text(51)
            PresetT26NameL2.Text = PresetNameL2AutoText(51)
            PresetT26ShowList.Text = PresetShowText(51)
            PresetT26Chem.Text = PresetChem4(51)

            If MyDeveloper Then
                PresetNumT26.Cursor = Cursors.SizeNS
            Else
                PresetNumT26.Cursor = Cursors.Default
            End If
            ' Example for slot 51 with developer mode off: every path ends in the first Case, so
            ' the toggle stays disabled whatever the slot's text.
            Select Case True
                Case PresetT26ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(51)
                    PresetT26ShowList.ForeColor = SystemColors.WindowText
                    PresetT26NameL1.ReadOnly = True
                    PresetT26ShowList.Enabled = False
                Case PresetT26ShowList.Text = "Hide"
                    PresetT26ShowList.ForeColor = Color.Red
                    PresetT26NameL1.ReadOnly = True
                    PresetT26ShowList.Enabled = True
                Case Else
                    PresetT26ShowList.ForeColor = SystemColors.WindowText
                    PresetT26NameL1.ReadOnly = False
                    PresetT26ShowList.Enabled = True
            End Select
        End If

        ' Slot 52 is drawn on the PresetT27 controls, refreshed for PNum = 52 or a full pass.
        If PNum = 52 Or ForceAll Then
            PresetT27NameL1.Text = PresetNameL1Text(52)
            PresetT27NameL2.Text = PresetNameL2AutoText(52)
            PresetT27ShowList.Text = PresetShowText(52)
            PresetT27Chem.Text = PresetChem4(52)

            If MyDeveloper Then
                PresetNumT27.Cursor = Cursors.SizeNS
            Else
                PresetNumT27.Cursor = Cursors.Default
            End If
            ' For slot 52, each branch assigns all three properties, so switching developer mode
            ' on and refreshing can move the slot straight from disabled to editable.
            Select Case True
                Case PresetT27ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(52)
                    PresetT27ShowList.ForeColor = SystemColors.WindowText
                    PresetT27NameL1.ReadOnly = True
                    PresetT27ShowList.Enabled = False
                Case PresetT27ShowList.Text = "Hide"
                    PresetT27ShowList.ForeColor = Color.Red
                    PresetT27NameL1.ReadOnly = True
                    PresetT27ShowList.Enabled = True
                Case Else
                    PresetT27ShowList.ForeColor = SystemColors.WindowText
                    PresetT27NameL1.ReadOnly = False
                    PresetT27ShowList.Enabled = True
            End Select
        End If

        ' Slot 53 is drawn on the PresetT28 controls. The cursor on PresetNumT28 is reset to the
        ' default whenever developer mode is off at refresh time.
        If PNum = 53 Or ForceAll Then
            PresetT28NameL1.Text = PresetNameL1Text(53)
            PresetT28NameL2.Text = PresetNameL2AutoText(53)
            PresetT28ShowList.Text = PresetShowText(53)
            PresetT28Chem.Text = PresetChem4(53)

            If MyDeveloper Then
                PresetNumT28.Cursor = Cursors.SizeNS
            Else
                PresetNumT28.Cursor = Cursors.Default
            End If
            ' Traced for slot 53 in developer mode, unlocked, text "Show": Case Else gives an
            ' editable name and an enabled toggle in WindowText.
            Select Case True
                Case PresetT28ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(53)
                    PresetT28ShowList.ForeColor = SystemColors.WindowText
                    PresetT28NameL1.ReadOnly = True
                    PresetT28ShowList.Enabled = False
                Case PresetT28ShowList.Text = "Hide"
                    PresetT28ShowList.ForeColor = Color.Red
                    PresetT28NameL1.ReadOnly = True
                    PresetT28ShowList.Enabled = True
                Case Else
                    PresetT28ShowList.ForeColor = SystemColors.WindowText
                    PresetT28NameL1.ReadOnly = False
                    PresetT28ShowList.Enabled = True
            End Select
        End If

        ' Slot 54 is drawn on the PresetT29 controls, refreshed for PNum = 54 or ForceAll.
        If PNum = 54 Or ForceAll Then
            PresetT29NameL1.Text = PresetNameL1Text(54)
            PresetT29NameL2.Text = PresetNameL2AutoText(54)
            PresetT29ShowList.Text = PresetShowText(54)
            PresetT29Chem.Text = PresetChem4(54)

            If MyDeveloper Then
                PresetNumT29.Cursor = Cursors.SizeNS
            Else
                PresetNumT29.Cursor = Cursors.Default
            End If
            ' For slot 54, a locked slot ends disabled in both developer and non-developer
            ' sessions, because the lock is Or-ed into the first Case.
            Select Case True
                Case PresetT29ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(54)
                    PresetT29ShowList.ForeColor = SystemColors.WindowText
                    PresetT29NameL1.ReadOnly = True
                    PresetT29ShowList.Enabled = False
                Case PresetT29ShowList.Text = "Hide"
                    PresetT29ShowList.ForeColor = Color.Red
                    PresetT29NameL1.ReadOnly = True
                    PresetT29ShowList.Enabled = True
                Case Else
                    PresetT29ShowList.ForeColor = SystemColors.WindowText
                    PresetT29NameL1.ReadOnly = False
                    PresetT29ShowList.Enabled = True
            End Select
        End If

        ' Slot 55 is drawn on the PresetT30 controls. As in the rest of this range, emptiness is
        ' judged by the literal text "Empty" in the ShowList control.
        If PNum = 55 Or ForceAll Then
            PresetT30NameL1.Text = PresetNameL1Text(55)
            PresetT30NameL2.Text = PresetNameL2AutoText(55)
            PresetT30ShowList.Text = PresetShowText(55)
            PresetT30Chem.Text = PresetChem4(55)

            If MyDeveloper Then
                PresetNumT30.Cursor = Cursors.SizeNS
            Else
                PresetNumT30.Cursor = Cursors.Default
            End If
            ' Example for slot 55 with text "Hide", developer mode on and no lock: the Hide Case
            ' turns PresetT30ShowList red and leaves it enabled.
            Select Case True
                Case PresetT30ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(55)
                    PresetT30ShowList.ForeColor = SystemColors.WindowText
                    PresetT30NameL1.ReadOnly = True
                    PresetT30ShowList.Enabled = False
                Case PresetT30ShowList.Text = "Hide"
                    PresetT30ShowList.ForeColor = Color.Red
                    PresetT30NameL1.ReadOnly = True
                    PresetT30ShowList.Enabled = True
                Case Else
                    PresetT30ShowList.ForeColor = SystemColors.WindowText
                    PresetT30NameL1.ReadOnly = False
                    PresetT30ShowList.Enabled = True
            End Select
        End If

        ' Slot 56 is drawn on the PresetT31 controls, refreshed for PNum = 56 or a full pass.
        If PNum = 56 Or ForceAll Then
            PresetT31NameL1.Text = PresetNameL1Text(56)
            PresetT31NameL2.Text = PresetNameL2AutoText(56)
            PresetT31ShowList.Text = PresetShowText(56)
            PresetT31Chem.Text = PresetChem4(56)

            If MyDeveloper Then
                PresetNumT31.Cursor = Cursors.SizeNS
            Else
                PresetNumT31.Cursor = Cursors.Default
            End If
            ' For slot 56, both the cursor and the Select rely on MyDeveloper, so the label cursor
            ' and the editability always agree within one refresh.
            Select Case True
                Case PresetT31ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(56)
                    PresetT31ShowList.ForeColor = SystemColors.WindowText
                    PresetT31NameL1.ReadOnly = True
                    PresetT31ShowList.Enabled = False
                Case PresetT31ShowList.Text = "Hide"
                    PresetT31ShowList.ForeColor = Color.Red
                    PresetT31NameL1.ReadOnly = True
                    PresetT31ShowList.Enabled = True
                Case Else
                    PresetT31ShowList.ForeColor = SystemColors.WindowText
                    PresetT31NameL1.ReadOnly = False
                    PresetT31ShowList.Enabled = True
            End Select
        End If

        ' Slot 57 is drawn on the PresetT32 controls. Its block, like every other here, is
        ' independent of the others, so skipping it leaves its controls as they were.
        If PNum = 57 Or ForceAll Then
            PresetT32NameL1.Text = PresetNameL1Text(57)
            PresetT32NameL2.Text = PresetNameL2AutoText(57)
            PresetT32ShowList.Text = PresetShowText(57)
            PresetT32Chem.Text = PresetChem4(57)

            If MyDeveloper Then
                PresetNumT32.Cursor = Cursors.SizeNS
            Else
                PresetNumT32.Cursor = Cursors.Default
            End If
            ' Traced for slot 57 with developer mode off and text "Hide": the first Case matches
            ' through Not MyDeveloper, so the toggle shows WindowText, not red.
            Select Case True
                Case PresetT32ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(57)
                    PresetT32ShowList.ForeColor = SystemColors.WindowText
                    PresetT32NameL1.ReadOnly = True
                    PresetT32ShowList.Enabled = False
                Case PresetT32ShowList.Text = "Hide"
                    PresetT32ShowList.ForeColor = Color.Red
                    PresetT32NameL1.ReadOnly = True
                    PresetT32ShowList.Enabled = True
                Case Else
                    PresetT32ShowList.ForeColor = SystemColors.WindowText
                    PresetT32NameL1.ReadOnly = False
                    PresetT32ShowList.Enabled = True
            End Select
        End If

        ' Slot 58 is drawn on the PresetT33 controls, refreshed for PNum = 58 or ForceAll.
        If PNum = 58 Or ForceAll Then
            PresetT33NameL1.Text = PresetNameL1Text(58)
            PresetT33NameL2.Text = PresetNameL2AutoText(58)
            PresetT33ShowList.Text = PresetShowText(58)
            PresetT33Chem.Text = PresetChem4(58)

            If MyDeveloper Then
                PresetNumT33.Cursor = Cursors.SizeNS
            Else
                PresetNumT33.Cursor = Cursors.Default
            End If
            ' For slot 58, only a developer session with an unlocked slot whose text is neither
            ' "Empty" nor "Hide" reaches the editable branch.
            Select Case True
                Case PresetT33ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(58)
                    PresetT33ShowList.ForeColor = SystemColors.WindowText
                    PresetT33NameL1.ReadOnly = True
                    PresetT33ShowList.Enabled = False
                Case PresetT33ShowList.Text = "Hide"
                    PresetT33ShowList.ForeColor = Color.Red
                    PresetT33NameL1.ReadOnly = True
                    PresetT33ShowList.Enabled = True
                Case Else
                    PresetT33ShowList.ForeColor = SystemColors.WindowText
                    PresetT33NameL1.ReadOnly = False
                    PresetT33ShowList.Enabled = True
            End Select
        End If

        ' Slot 59 is drawn on the PresetT34 controls. Its data and lock checks all use index 59.
        If PNum = 59 Or ForceAll Then
            PresetT34NameL1.Text = PresetNameL1Text(59)
            PresetT34NameL2.Text = PresetNameL2AutoText(59)
            PresetT34ShowList.Text = PresetShowText(59)
            PresetT34Chem.Text = PresetChem4(59)

            If MyDeveloper Then
                PresetNumT34.Cursor = Cursors.SizeNS
            Else
                PresetNumT34.Cursor = Cursors.Default
            End If
            ' Example for slot 59 with LoadLockPresetVal(59) True: the toggle is disabled and the
            ' name is read-only, whether or not developer mode is on.
            Select Case True
                Case PresetT34ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(59)
                    PresetT34ShowList.ForeColor = SystemColors.WindowText
                    PresetT34NameL1.ReadOnly = True
                    PresetT34ShowList.Enabled = False
                Case PresetT34ShowList.Text = "Hide"
                    PresetT34ShowList.ForeColor = Color.Red
                    PresetT34NameL1.ReadOnly = True
                    PresetT34ShowList.Enabled = True
                Case Else
                    PresetT34ShowList.ForeColor = SystemColors.WindowText
                    PresetT34NameL1.ReadOnly = False
                    PresetT34ShowList.Enabled = True
            End Select
        End If


        ' Slot 60 is drawn on the PresetT35 controls, refreshed for PNum = 60 or a full pass.
        If PNum = 60 Or ForceAll Then
            PresetT35NameL1.Text = PresetNameL1Text(60)
            PresetT35NameL2.Text = PresetNameL2AutoText(60)
            PresetT35ShowList.Text = PresetShowText(60)
            PresetT35Chem.Text = PresetChem4(60)

            If MyDeveloper Then
                PresetNumT35.Cursor = Cursors.SizeNS
            Else
                PresetNumT35.Cursor = Cursors.Default
            End If
            ' For slot 60, the Hide branch keeps the toggle enabled but makes the name read-only,
            ' the same as the Hide branch for slots 1 to 25.
            Select Case True
                Case PresetT35ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(60)
                    PresetT35ShowList.ForeColor = SystemColors.WindowText
                    PresetT35NameL1.ReadOnly = True
                    PresetT35ShowList.Enabled = False
                Case PresetT35ShowList.Text = "Hide"
                    PresetT35ShowList.ForeColor = Color.Red
                    PresetT35NameL1.ReadOnly = True
                    PresetT35ShowList.Enabled = True
                Case Else
                    PresetT35ShowList.ForeColor = SystemColors.WindowText
                    PresetT35NameL1.ReadOnly = False
                    PresetT35ShowList.Enabled = True
            End Select
        End If

        ' Slot 61 is drawn on the PresetT36 controls. The fixed offset holds here too: index 61 on
        ' control number 36.
        If PNum = 61 Or ForceAll Then
            PresetT36NameL1.Text = PresetNameL1Text(61)
            PresetT36NameL2.Text = PresetNameL2AutoText(61)
            PresetT36ShowList.Text = PresetShowText(61)
            PresetT36Chem.Text = PresetChem4(61)

            If MyDeveloper Then
                PresetNumT36.Cursor = Cursors.SizeNS
            Else
                PresetNumT36.Cursor = Cursors.Default
            End If
            ' Traced for slot 61 in developer mode with text "Empty": the first Case matches,
            ' giving WindowText, a read-only name and a disabled toggle.
            Select Case True
                Case PresetT36ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(61)
                    PresetT36ShowList.ForeColor = SystemColors.WindowText
                    PresetT36NameL1.ReadOnly = True
                    PresetT36ShowList.Enabled = False
                Case PresetT36ShowList.Text = "Hide"
                    PresetT36ShowList.ForeColor = Color.Red
                    PresetT36NameL1.ReadOnly = True
                    PresetT36ShowList.Enabled = True
                Case Else
                    PresetT36ShowList.ForeColor = SystemColors.WindowText
                    PresetT36NameL1.ReadOnly = False
                    PresetT36ShowList.Enabled = True
            End Select
        End If

        ' Slot 62 is drawn on the PresetT37 controls, refreshed for PNum = 62 or ForceAll.
        If PNum = 62 Or ForceAll Then
            PresetT37NameL1.Text = PresetNameL1Text(62)
            PresetT37NameL2.Text = PresetNameL2AutoText(62)
            PresetT37ShowList.Text = PresetShowText(62)
            PresetT37Chem.Text = PresetChem4(62)

            If MyDeveloper Then
                PresetNumT37.Cursor = Cursors.SizeNS
            Else
                PresetNumT37.Cursor = Cursors.Default
            End If
            ' For slot 62, the outcome does not depend on PNum or ForceAll once the block runs;
            ' only the slot's text, MyDeveloper and LoadLockPresetVal(62) matter.
            Select Case True
                Case PresetT37ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(62)
                    PresetT37ShowList.ForeColor = SystemColors.WindowText
                    PresetT37NameL1.ReadOnly = True
                    PresetT37ShowList.Enabled = False
                Case PresetT37ShowList.Text = "Hide"
                    PresetT37ShowList.ForeColor = Color.Red
                    PresetT37NameL1.ReadOnly = True
                    PresetT37ShowList.Enabled = True
                Case Else
                    PresetT37ShowList.ForeColor = SystemColors.WindowText
                    PresetT37NameL1.ReadOnly = False
                    PresetT37ShowList.Enabled = True
            End Select
        End If

        ' This block compares PNum with BalDeadBandMax rather than a literal, while its controls
        ' are always filled from slot 63 on PresetT38 and checked against LoadLockPresetVal(63).
        ' It runs for a single-slot call only when PNum equals BalDeadBandMax, and always under
        ' ForceAll.
        If PNum = BalDeadBandMax Or ForceAll Then
            PresetT38NameL1.Text = PresetNameL1Text(63)
            PresetT38NameL2.Text = PresetNameL2AutoText(63)
            PresetT38ShowList.Text = PresetShowText(63)
            PresetT38Chem.Text = PresetChem4(63)

            ' The PresetNumT38 cursor follows MyDeveloper alone, in the same way whichever value
            ' of PNum selected this block.
            If MyDeveloper Then
                PresetNumT38.Cursor = Cursors.SizeNS
            Else
                PresetNumT38.Cursor = Cursors.Default
            End If
            ' For slot 63, the branch is decided entirely from the slot 63 values written above,
            ' together with MyDeveloper.
            Select Case True
                Case PresetT38ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(63)
                    PresetT38ShowList.ForeColor = SystemColors.WindowText
                    PresetT38NameL1.ReadOnly = True
                    PresetT38ShowList.Enabled = False
                Case PresetT38ShowList.Text = "Hide"
                    PresetT38ShowList.ForeColor = Color.Red
                    PresetT38NameL1.ReadOnly = True
                    PresetT38ShowList.Enabled = True
                Case Else
                    PresetT38ShowList.ForeColor = SystemColors.WindowText
                    PresetT38NameL1.ReadOnly = False
                    PresetT38ShowList.Enabled = True
            End Select
        End If

        ' Slot 64 is drawn on the PresetT39 controls and is selected by a literal again, so PNum =
        ' 64 or ForceAll refreshes it.
        If PNum = 64 Or ForceAll Then
            PresetT39NameL1.Text = PresetNameL1Text(64)
            PresetT39NameL2.Text = PresetNameL2AutoText(64)
            PresetT39ShowList.Text = PresetShowText(64)
            PresetT39Chem.Text = PresetChem4(64)

            If MyDeveloper Then
                PresetNumT39.Cursor = Cursors.SizeNS
            Else
                PresetNumT39.Cursor = Cursors.Default
            End If
            ' Example for slot 64 in developer mode, unlocked, text "Show": Case Else makes
            ' PresetT39NameL1 editable.
            Select Case True
                Case PresetT39ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(64)
                    PresetT39ShowList.ForeColor = SystemColors.WindowText
                    PresetT39NameL1.ReadOnly = True
                    PresetT39ShowList.Enabled = False
                Case PresetT39ShowList.Text = "Hide"
                    PresetT39ShowList.ForeColor = Color.Red
                    PresetT39NameL1.ReadOnly = True
                    PresetT39ShowList.Enabled = True
                Case Else
                    PresetT39ShowList.ForeColor = SystemColors.WindowText
                    PresetT39NameL1.ReadOnly = False
                    PresetT39ShowList.Enabled = True
            End Select
        End If

        ' Slot 65 is drawn on the PresetT40 controls, refreshed for PNum = 65 or a full pass.
        If PNum = 65 Or ForceAll Then
            PresetT40NameL1.Text = PresetNameL1Text(65)
            PresetT40NameL2.Text = PresetNameL2AutoText(65)
            PresetT40ShowList.Text = PresetShowText(65)
            PresetT40Chem.Text = PresetChem4(65)

            If MyDeveloper Then
                PresetNumT40.Cursor = Cursors.SizeNS
            Else
                PresetNumT40.Cursor = Cursors.Default
            End If
            ' For slot 65, every branch resets or sets ForeColor, so red never lingers after the
            ' slot leaves the Hide state.
            Select Case True
                Case PresetT40ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(65)
                    PresetT40ShowList.ForeColor = SystemColors.WindowText
                    PresetT40NameL1.ReadOnly = True
                    PresetT40ShowList.Enabled = False
                Case PresetT40ShowList.Text = "Hide"
                    PresetT40ShowList.ForeColor = Color.Red
                    PresetT40NameL1.ReadOnly = True
                    PresetT40ShowList.Enabled = True
                Case Else
                    PresetT40ShowList.ForeColor = SystemColors.WindowText
                    PresetT40NameL1.ReadOnly = False
                    PresetT40ShowList.Enabled = True
            End Select
        End If

        ' Slot 66 is drawn on the PresetT41 controls. Its index, 66, is used by every data and
        ' lock call in the block.
        If PNum = 66 Or ForceAll Then
            PresetT41NameL1.Text = PresetNameL1Text(66)
            PresetT41NameL2.Text = PresetNameL2AutoText(66)
            PresetT41ShowList.Text = PresetShowText(66)
            PresetT41Chem.Text = PresetChem4(66)

            If MyDeveloper Then
                PresetNumT41.Cursor = Cursors.SizeNS
            Else
                PresetNumT41.Cursor = Cursors.Default
            End If
            ' Traced for slot 66 with developer mode off: the first Case matches, so the toggle is
            ' disabled and the name is read-only regardless of text or lock.
            Select Case True
                Case PresetT41ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(66)
                    PresetT41ShowList.ForeColor = SystemColors.WindowText
                    PresetT41NameL1.ReadOnly = True
                    PresetT41ShowList.Enabled = False
                Case PresetT41ShowList.Text = "Hide"
                    PresetT41ShowList.ForeColor = Color.Red
                    PresetT41NameL1.ReadOnly = True
                    PresetT41ShowList.Enabled = True
                Case Else
                    PresetT41ShowList.ForeColor = SystemColors.WindowText
                    PresetT41NameL1.ReadOnly = False
                    PresetT41ShowList.Enabled = True
            End Select
        End If


        ' Slot 67 is drawn on the PresetT42 controls, refreshed for PNum = 67 or ForceAll. The
        ' blank line above does not affect order.
        If PNum = 67 Or ForceAll Then
            PresetT42NameL1.Text = PresetNameL1Text(67)
            PresetT42NameL2.Text = PresetNameL2AutoText(67)
            PresetT42ShowList.Text = PresetShowText(67)
            PresetT42Chem.Text = PresetChem4(67)

            If MyDeveloper Then
                PresetNumT42.Cursor = Cursors.SizeNS
            Else
                PresetNumT42.Cursor = Cursors.Default
            End If
            ' For slot 67, a hidden, unlocked slot in developer mode shows red with an enabled
            ' toggle. Any of the three first-Case conditions overrides that.
            Select Case True
                Case PresetT42ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(67)
                    PresetT42ShowList.ForeColor = SystemColors.WindowText
                    PresetT42NameL1.ReadOnly = True
                    PresetT42ShowList.Enabled = False
                Case PresetT42ShowList.Text = "Hide"
                    PresetT42ShowList.ForeColor = Color.Red
                    PresetT42NameL1.ReadOnly = True
                    PresetT42ShowList.Enabled = True
                Case Else
                    PresetT42ShowList.ForeColor = SystemColors.WindowText
                    PresetT42NameL1.ReadOnly = False
                    PresetT42ShowList.Enabled = True
            End Select
        End If


        ' Slot 68 is drawn on the PresetT43 controls. Its four values are written before the
        ' Select so that the ShowList tests see this slot's current text.
        If PNum = 68 Or ForceAll Then
            PresetT43NameL1.Text = PresetNameL1Text(68)
            PresetT43NameL2.Text = PresetNameL2AutoText(68)
            PresetT43ShowList.Text = PresetShowText(68)
            PresetT43Chem.Text = PresetChem4(68)

            If MyDeveloper Then
                PresetNumT43.Cursor = Cursors.SizeNS
            Else
                PresetNumT43.Cursor = Cursors.Default
            End If
            ' Example for slot 68 with developer mode on and LoadLockPresetVal(68) False, text
            ' "Show": Case Else gives an editable name and an enabled toggle.
            Select Case True
                Case PresetT43ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(68)
                    PresetT43ShowList.ForeColor = SystemColors.WindowText
                    PresetT43NameL1.ReadOnly = True
                    PresetT43ShowList.Enabled = False
                Case PresetT43ShowList.Text = "Hide"
                    PresetT43ShowList.ForeColor = Color.Red
                    PresetT43NameL1.ReadOnly = True
                    PresetT43ShowList.Enabled = True
                Case Else
                    PresetT43ShowList.ForeColor = SystemColors.WindowText
                    PresetT43NameL1.ReadOnly = False
                    PresetT43ShowList.Enabled = True
            End Select
        End If

        ' Slot 69 is drawn on the PresetT44 controls, refreshed for PNum = 69 or a full pass.
        If PNum = 69 Or ForceAll Then
            PresetT44NameL1.Text = PresetNameL1Text(69)
            PresetT44NameL2.Text = PresetNameL2AutoText(69)
            PresetT44ShowList.Text = PresetShowText(69)
            PresetT44Chem.Text = PresetChem4(69)

            If MyDeveloper Then
                PresetNumT44.Cursor = Cursors.SizeNS
            Else
                PresetNumT44.Cursor = Cursors.Default
            End If
            ' For slot 69, the first Case evaluates all three Or operands every time, including
            ' the LoadLockPresetVal(69) lookup.
            Select Case True
                Case PresetT44ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(69)
                    PresetT44ShowList.ForeColor = SystemColors.WindowText
                    PresetT44NameL1.ReadOnly = True
                    PresetT44ShowList.Enabled = False
                Case PresetT44ShowList.Text = "Hide"
                    PresetT44ShowList.ForeColor = Color.Red
                    PresetT44NameL1.ReadOnly = True
                    PresetT44ShowList.Enabled = True
                Case Else
                    PresetT44ShowList.ForeColor = SystemColors.WindowText
                    PresetT44NameL1.ReadOnly = False
                    PresetT44ShowList.Enabled = True
            End Select
        End If


        ' Slot 70 is drawn on the PresetT45 controls. The cursor and editability of this slot
        ' follow the same developer rules as the rest of the range.
        If PNum = 70 Or ForceAll Then
            PresetT45NameL1.Text = PresetNameL1Text(70)
            PresetT45NameL2.Text = PresetNameL2AutoText(70)
            PresetT45ShowList.Text = PresetShowText(70)
            PresetT45Chem.Text = PresetChem4(70)

            If MyDeveloper Then
                PresetNumT45.Cursor = Cursors.SizeNS
            Else
                PresetNumT45.Cursor = Cursors.Default
            End If
            ' Traced for slot 70 in developer mode with text "Hide" and LoadLockPresetVal(70)
            ' False: the Hide Case turns the toggle red, enabled, with a read-only name.
            Select Case True
                Case PresetT45ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(70)
                    PresetT45ShowList.ForeColor = SystemColors.WindowText
                    PresetT45NameL1.ReadOnly = True
                    PresetT45ShowList.Enabled = False
                Case PresetT45ShowList.Text = "Hide"
                    PresetT45ShowList.ForeColor = Color.Red
                    PresetT45NameL1.ReadOnly = True
                    PresetT45ShowList.Enabled = True
                Case Else
                    PresetT45ShowList.ForeColor = SystemColors.WindowText
                    PresetT45NameL1.ReadOnly = False
                    PresetT45ShowList.Enabled = True
            End Select
        End If

        ' Slot 71 is drawn on the PresetT46 controls, refreshed for PNum = 71 or ForceAll.
        If PNum = 71 Or ForceAll Then
            PresetT46NameL1.Text = PresetNameL1Text(71)
            PresetT46NameL2.Text = PresetNameL2AutoText(71)
            PresetT46ShowList.Text = PresetShowText(71)
            PresetT46Chem.Text = PresetChem4(71)

            If MyDeveloper Then
                PresetNumT46.Cursor = Cursors.SizeNS
            Else
                PresetNumT46.Cursor = Cursors.Default
            End If
            ' For slot 71, text "Empty" disables the toggle before the Hide test is reached, even
            ' in developer mode.
            Select Case True
                Case PresetT46ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(71)
                    PresetT46ShowList.ForeColor = SystemColors.WindowText
                    PresetT46NameL1.ReadOnly = True
                    PresetT46ShowList.Enabled = False
                Case PresetT46ShowList.Text = "Hide"
                    PresetT46ShowList.ForeColor = Color.Red
                    PresetT46NameL1.ReadOnly = True
                    PresetT46ShowList.Enabled = True
                Case Else
                    PresetT46ShowList.ForeColor = SystemColors.WindowText
                    PresetT46NameL1.ReadOnly = False
                    PresetT46ShowList.Enabled = True
            End Select
        End If

        ' Slot 72 is drawn on the PresetT47 controls. Its index, 72, appears in every data and
        ' lock call in the block.
        If PNum = 72 Or ForceAll Then
            PresetT47NameL1.Text = PresetNameL1Text(72)
            PresetT47NameL2.Text = PresetNameL2AutoText(72)
            PresetT47ShowList.Text = PresetShowText(72)
            PresetT47Chem.Text = PresetChem4(72)

            If MyDeveloper Then
                PresetNumT47.Cursor = Cursors.SizeNS
            Else
                PresetNumT47.Cursor = Cursors.Default
            End If
            ' Example for slot 72 with developer mode off and text "Show": Not MyDeveloper makes
            ' the first Case True, so the slot is fully read-only.
            Select Case True
                Case PresetT47ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(72)
                    PresetT47ShowList.ForeColor = SystemColors.WindowText
                    PresetT47NameL1.ReadOnly = True
                    PresetT47ShowList.Enabled = False
                Case PresetT47ShowList.Text = "Hide"
                    PresetT47ShowList.ForeColor = Color.Red
                    PresetT47NameL1.ReadOnly = True
                    PresetT47ShowList.Enabled = True
                Case Else
                    PresetT47ShowList.ForeColor = SystemColors.WindowText
                    PresetT47NameL1.ReadOnly = False
                    PresetT47ShowList.Enabled = True
            End Select
        End If

        ' Slot 73 is drawn on the PresetT48 controls, refreshed for PNum = 73 or a full pass.
        If PNum = 73 Or ForceAll Then
            PresetT48NameL1.Text = PresetNameL1Text(73)
            PresetT48NameL2.Text = PresetNameL2AutoText(73)
            PresetT48ShowList.Text = PresetShowText(73)
            PresetT48Chem.Text = PresetChem4(73)

            If MyDeveloper Then
                PresetNumT48.Cursor = Cursors.SizeNS
            Else
                PresetNumT48.Cursor = Cursors.Default
            End If
            ' For slot 73, the only editable outcome requires developer mode, no lock and text
            ' other than "Empty" and "Hide".
            Select Case True
                Case PresetT48ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(73)
                    PresetT48ShowList.ForeColor = SystemColors.WindowText
                    PresetT48NameL1.ReadOnly = True
                    PresetT48ShowList.Enabled = False
                Case PresetT48ShowList.Text = "Hide"
                    PresetT48ShowList.ForeColor = Color.Red
                    PresetT48NameL1.ReadOnly = True
                    PresetT48ShowList.Enabled = True
                Case Else
                    PresetT48ShowList.ForeColor = SystemColors.WindowText
                    PresetT48NameL1.ReadOnly = False
                    PresetT48ShowList.Enabled = True
            End Select
        End If

        ' Slot 74 is drawn on the PresetT49 controls. Its block is the last one selected by a
        ' number literal.
        If PNum = 74 Or ForceAll Then
            PresetT49NameL1.Text = PresetNameL1Text(74)
            PresetT49NameL2.Text = PresetNameL2AutoText(74)
            PresetT49ShowList.Text = PresetShowText(74)
            PresetT49Chem.Text = PresetChem4(74)

            If MyDeveloper Then
                PresetNumT49.Cursor = Cursors.SizeNS
            Else
                PresetNumT49.Cursor = Cursors.Default
            End If
            ' Traced for slot 74 in developer mode, locked, text "Hide": the first Case wins, so
            ' the toggle is disabled in WindowText rather than red.
            Select Case True
                Case PresetT49ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(74)
                    PresetT49ShowList.ForeColor = SystemColors.WindowText
                    PresetT49NameL1.ReadOnly = True
                    PresetT49ShowList.Enabled = False
                Case PresetT49ShowList.Text = "Hide"
                    PresetT49ShowList.ForeColor = Color.Red
                    PresetT49NameL1.ReadOnly = True
                    PresetT49ShowList.Enabled = True
                Case Else
                    PresetT49ShowList.ForeColor = SystemColors.WindowText
                    PresetT49NameL1.ReadOnly = False
                    PresetT49ShowList.Enabled = True
            End Select
        End If

        ' The last block compares PNum with TotalPresets rather than a literal, while its controls
        ' are always filled from slot 75 on PresetT50 and checked against LoadLockPresetVal(75).
        ' It runs for a single-slot call only when PNum equals TotalPresets, and always under
        ' ForceAll.
        If PNum = TotalPresets Or ForceAll Then
            PresetT50NameL1.Text = PresetNameL1Text(75)
            PresetT50NameL2.Text = PresetNameL2AutoText(75)
            PresetT50ShowList.Text = PresetShowText(75)
            PresetT50Chem.Text = PresetChem4(75)
            ' This block sets the PresetNumT50 cursor directly after the data writes, with no
            ' blank line. The order and effect are the same as in the other blocks.
            If MyDeveloper Then
                PresetNumT50.Cursor = Cursors.SizeNS
            Else
                PresetNumT50.Cursor = Cursors.Default
            End If
            ' For slot 75, the same three-way priority applies: disabled when the text is "Empty",
            ' developer mode is off or the slot is locked; red when hidden; otherwise editable.
            Select Case True
                Case PresetT50ShowList.Text = "Empty" Or Not MyDeveloper Or LoadLockPresetVal(75)
                    PresetT50ShowList.ForeColor = SystemColors.WindowText
                    PresetT50NameL1.ReadOnly = True
                    PresetT50ShowList.Enabled = False
                Case PresetT50ShowList.Text = "Hide"
                    PresetT50ShowList.ForeColor = Color.Red
                    PresetT50NameL1.ReadOnly = True
                    PresetT50ShowList.Enabled = True
                Case Else
                    PresetT50ShowList.ForeColor = SystemColors.WindowText
                    PresetT50NameL1.ReadOnly = False
                    PresetT50ShowList.Enabled = True
            End Select
        End If

        ' The timer stops after the last block, so a ForceAll call reports the time for all 75
        ' slots, while a single-slot call reports the If tests plus the blocks that matched.
        SW1.Stop()
        ' MyStr is never empty here, so this line always logs. ElapsedMilliseconds is a whole
        ' number, so UpdatePresetNames(5, False) taking 12 ms logs "UpdatePresetNames 5 12mS". A
        ' call whose PNum matches no block, such as 0 with ForceAll False, changes no controls but
        ' still logs its prefix and elapsed time.
        If MyStr <> "" Then WriteLogBox(MyStr & SW1.ElapsedMilliseconds.ToString & "mS")

    End Sub


End Class
