Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Class Constants"

#End Region

    ''' <summary>
    ''' Preset 4's entry selects through NameL2, Chem, ShowList and PresetNum4. Every handler in
    ''' this file passes False as the second argument and differs only in the preset number. A
    ''' handler added for another control of an entry should keep that shape, with the number
    ''' matching the one in its name, because nothing here checks one against the other.
    ''' </summary>
    Private Sub Preset4NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset4NameL2.Click
        ' Neither sender nor e is read, so any click on Preset4NameL2 selects preset 4 whatever
        ' the button or position. The literal 4 is the single link between this control and its
        ' entry.
        Call ChangePreset(4, False)
    End Sub

    ''' <summary>
    ''' The Handles clause binds this method to Preset4Chem.Click when the form is built. Handles
    ''' needs Preset4Chem to be a WithEvents field, so renaming the control without updating the
    ''' clause stops the build rather than leaving the handler unbound.
    ''' </summary>
    Private Sub Preset4Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset4Chem.Click
        ' This must stay identical to the NameL2 call above. A click on either line of entry 4 is
        ' expected to leave the same selection, and that holds while both calls pass 4 and False.
        Call ChangePreset(4, False)
    End Sub

    ''' <summary>
    ''' ShowList handles both Enter and Click. Tabbing into it raises only Enter. A mouse click that
    ''' also gives it focus raises Enter and then Click, so ChangePreset(4, False) can run twice in
    ''' a row for one click and has to give the same result when repeated.
    ''' </summary>
    Private Sub Preset4ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset4ShowList.Enter
        ' Within entry 4 this is the one handler that reacts to focus rather than to a click. It
        ' is therefore the way the keyboard alone selects preset 4 in this file.
        Call ChangePreset(4, False)
    End Sub

    ''' <summary>
    ''' Enter fires when focus arrives, not on later clicks. Once Preset4ShowList holds focus, each
    ''' further click reaches ChangePreset through this handler alone, with one call per click.
    ''' </summary>
    Private Sub Preset4ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset4ShowList.Click
        Call ChangePreset(4, False)
    End Sub

    ''' <summary>
    ''' The signature matches System.EventHandler, the delegate type of both Control.Click and
    ''' Control.Enter. That is why one method shape serves every Click and Enter handler in this
    ''' file.
    ''' </summary>
    Private Sub PresetNum4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum4.Click
        ' No Try block surrounds the call. An exception thrown by ChangePreset leaves this handler
        ' and reaches the WinForms message loop, where the application's unhandled-exception
        ' handling decides what happens next.
        Call ChangePreset(4, False)
    End Sub

    ''' <summary>
    ''' From preset 5 on, NameL1 reacts to Enter as well as Click, so moving focus onto the first
    ''' name line selects the preset without a click. NameL2, Chem and the number control react only
    ''' to Click, so focus arriving on them does not change the selection by itself.
    ''' </summary>
    Private Sub Preset5NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5NameL1.Enter
        ' Enter is raised by any change of focus within the form, including a call to Focus or
        ' Select on Preset5NameL1 from code. Moving focus here programmatically therefore selects
        ' preset 5 as a side effect.
        Call ChangePreset(5, False)
    End Sub

    ''' <summary>
    ''' A click on NameL1 while it is not focused raises Enter first, so this call repeats the one
    ''' just made with the same number 5.
    ''' </summary>
    Private Sub Preset5NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5NameL1.Click
        ' When Preset5NameL1 already has focus, no Enter comes before the click, so this is the
        ' one call that click produces. A click on the unfocused control gives two calls, both
        ' passing 5.
        Call ChangePreset(5, False)
    End Sub

    ''' <summary>
    ''' This handler is bound to Click alone. From the keyboard, entry 5 is reached through NameL1
    ''' or ShowList, and a pointer click is the route through this line.
    ''' </summary>
    Private Sub Preset5NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5NameL2.Click
        Call ChangePreset(5, False)
    End Sub

    Private Sub Preset5Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5Chem.Click
        ' Chem passes the same 5. Of the seven handlers for entry 5, two react to Enter and five
        ' to Click, and all seven pass 5 and False.
        Call ChangePreset(5, False)
    End Sub

    ''' <summary>
    ''' Enter here covers keyboard focus on the list; Click below covers a click on a list that
    ''' already has focus, when Enter does not fire again.
    ''' </summary>
    Private Sub Preset5ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5ShowList.Enter
        ' If ChangePreset moves focus onto another entry's NameL1 or ShowList, that control's
        ' Enter handler runs inside this call. It calls ChangePreset again with its own number
        ' before this call returns.
        Call ChangePreset(5, False)
    End Sub

    Private Sub Preset5ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset5ShowList.Click
        ' Trace for a click on an unfocused Preset5ShowList: Enter runs first and calls
        ' ChangePreset(5, False), then Click runs and makes the same call. The selection ends at 5
        ' in both steps.
        Call ChangePreset(5, False)
    End Sub

    ''' <summary>
    ''' Bound to Click alone, so focus moving onto PresetNum5 by Tab does not select preset 5.
    ''' </summary>
    Private Sub PresetNum5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum5.Click
        ' The argument is a literal and is not parsed from the control's text. Whatever PresetNum5
        ' displays has no effect on which preset is chosen.
        Call ChangePreset(5, False)
    End Sub

    ''' <summary>
    ''' Preset 6 follows the same seven-handler pattern as preset 5; all of its handlers pass 6.
    ''' </summary>
    Private Sub Preset6NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6NameL1.Enter
        ' Trace with Preset5ShowList focused: a click on Preset6NameL1 raises its Enter, giving
        ' ChangePreset(6, False), then its Click, giving the same call again. No handler in this
        ' file reacts to focus leaving entry 5, so no call with 5 is made.
        Call ChangePreset(6, False)
    End Sub

    Private Sub Preset6NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6NameL1.Click
        ' For an unfocused control, this call repeats the 6 just passed from Enter. For a control
        ' that already has focus, it is the single call.
        Call ChangePreset(6, False)
    End Sub

    Private Sub Preset6NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6NameL2.Click
        ' Entry 6's NameL2 is bound to Click alone, so selecting 6 through it needs a pointer
        ' click.
        Call ChangePreset(6, False)
    End Sub

    Private Sub Preset6Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6Chem.Click
        ' Chem for entry 6 passes 6 like the other controls of the entry. A copied handler whose
        ' literal was left at 5 would still compile and would select the previous entry.
        Call ChangePreset(6, False)
    End Sub

    ''' <summary>
    ''' As with preset 5, one click on an unfocused list reaches ChangePreset twice, once through
    ''' Enter and once through Click.
    ''' </summary>
    Private Sub Preset6ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6ShowList.Enter
        Call ChangePreset(6, False)
    End Sub

    ''' <summary>
    ''' This handler covers clicks on a list that already holds focus, where no new Enter is raised.
    ''' </summary>
    Private Sub Preset6ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset6ShowList.Click
        Call ChangePreset(6, False)
    End Sub

    Private Sub PresetNum6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum6.Click
        ' PresetNum6 passes 6. The number in the control's name and the literal match in every
        ' standard handler from 4 to 25.
        Call ChangePreset(6, False)
    End Sub

    ''' <summary>
    ''' Preset 7 entry; all seven handlers pass 7. Changing one number alone would make that control
    ''' select a neighbouring preset.
    ''' </summary>
    Private Sub Preset7NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7NameL1.Enter
        ' Focus reaching Preset7NameL1 by Tab or from code raises Enter. Either way the result is
        ' ChangePreset(7, False).
        Call ChangePreset(7, False)
    End Sub

    Private Sub Preset7NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7NameL1.Click
        Call ChangePreset(7, False)
    End Sub

    Private Sub Preset7NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7NameL2.Click
        ' Click-only, like every NameL2 handler in this file.
        Call ChangePreset(7, False)
    End Sub

    Private Sub Preset7Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7Chem.Click
        Call ChangePreset(7, False)
    End Sub

    Private Sub Preset7ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7ShowList.Enter
        ' Keyboard focus on the entry-7 list selects 7 without a click. A later click on the
        ' focused list reaches the Click handler below instead.
        Call ChangePreset(7, False)
    End Sub

    Private Sub Preset7ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset7ShowList.Click
        Call ChangePreset(7, False)
    End Sub

    Private Sub PresetNum7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum7.Click
        ' All seven entry-7 handlers pass 7 and False. Comparing each literal with its control
        ' name is the way to spot a mismatch, because nothing at run time compares them.
        Call ChangePreset(7, False)
    End Sub

    ''' <summary>
    ''' Preset 8 entry; all seven handlers pass 8.
    ''' </summary>
    Private Sub Preset8NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8NameL1.Enter
        ' Tab count: if focus moves from Preset8NameL1 through NameL2 and Chem to ShowList,
        ' ChangePreset(8, False) runs twice, once for each Enter handler. It does not run for the
        ' two controls in between.
        Call ChangePreset(8, False)
    End Sub

    Private Sub Preset8NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8NameL1.Click
        Call ChangePreset(8, False)
    End Sub

    Private Sub Preset8NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8NameL2.Click
        ' Focus alone on Preset8NameL2 does nothing here; it selects 8 on a click.
        Call ChangePreset(8, False)
    End Sub

    Private Sub Preset8Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8Chem.Click
        Call ChangePreset(8, False)
    End Sub

    Private Sub Preset8ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8ShowList.Enter
        ' Enter on the entry-8 list makes the same call as Enter on NameL1. A keyboard user can
        ' land on either control and get preset 8.
        Call ChangePreset(8, False)
    End Sub

    Private Sub Preset8ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset8ShowList.Click
        Call ChangePreset(8, False)
    End Sub

    ''' <summary>
    ''' The number control of entry 8 passes 8, and it does so on Click alone.
    ''' </summary>
    Private Sub PresetNum8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum8.Click
        Call ChangePreset(8, False)
    End Sub

    ''' <summary>
    ''' Preset 9 entry; all seven handlers pass 9.
    ''' </summary>
    Private Sub Preset9NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9NameL1.Enter
        ' Any change of focus onto Preset9NameL1 within the form runs this handler. Code that sets
        ' focus here also selects preset 9.
        Call ChangePreset(9, False)
    End Sub

    Private Sub Preset9NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9NameL1.Click
        Call ChangePreset(9, False)
    End Sub

    Private Sub Preset9NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9NameL2.Click
        ' Entry 9's NameL2 reacts to Click alone and passes 9.
        Call ChangePreset(9, False)
    End Sub

    Private Sub Preset9Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9Chem.Click
        Call ChangePreset(9, False)
    End Sub

    Private Sub Preset9ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9ShowList.Enter
        ' With two Enter handlers per entry, there are two ways to select 9 from the keyboard:
        ' NameL1 and this list.
        Call ChangePreset(9, False)
    End Sub

    Private Sub Preset9ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset9ShowList.Click
        Call ChangePreset(9, False)
    End Sub

    ''' <summary>
    ''' PresetNum9 passes 9. It is the last standard entry whose control names carry a single digit.
    ''' </summary>
    Private Sub PresetNum9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum9.Click
        Call ChangePreset(9, False)
    End Sub

    ''' <summary>
    ''' Preset 10 entry; from here the number in the control names has two digits, and the argument
    ''' still equals it, 10.
    ''' </summary>
    Private Sub Preset10NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10NameL1.Enter
        ' Two-digit names leave the call unchanged. The literal is still the entry number itself,
        ' 10, with no offset added.
        Call ChangePreset(10, False)
    End Sub

    Private Sub Preset10NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10NameL1.Click
        Call ChangePreset(10, False)
    End Sub

    Private Sub Preset10NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10NameL2.Click
        ' Click-only; passes 10.
        Call ChangePreset(10, False)
    End Sub

    Private Sub Preset10Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10Chem.Click
        Call ChangePreset(10, False)
    End Sub

    Private Sub Preset10ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10ShowList.Enter
        ' Keyboard focus on the entry-10 list selects 10, and a mouse click on the unfocused list
        ' adds a second call from Click.
        Call ChangePreset(10, False)
    End Sub

    Private Sub Preset10ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset10ShowList.Click
        Call ChangePreset(10, False)
    End Sub

    ''' <summary>
    ''' The literal 10 is fixed when the code is compiled. Renumbering an entry means editing all
    ''' seven of its literals together.
    ''' </summary>
    Private Sub PresetNum10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum10.Click
        Call ChangePreset(10, False)
    End Sub

    ''' <summary>
    ''' Preset 11 entry; all seven handlers pass 11.
    ''' </summary>
    Private Sub Preset11NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11NameL1.Enter
        ' Focus on entry 11's NameL1 selects 11. A click on it while it is unfocused makes two
        ' calls, both with 11.
        Call ChangePreset(11, False)
    End Sub

    Private Sub Preset11NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11NameL1.Click
        Call ChangePreset(11, False)
    End Sub

    Private Sub Preset11NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11NameL2.Click
        ' Passes 11 on a click; focus arriving here by Tab does not call ChangePreset.
        Call ChangePreset(11, False)
    End Sub

    Private Sub Preset11Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11Chem.Click
        Call ChangePreset(11, False)
    End Sub

    Private Sub Preset11ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11ShowList.Enter
        ' Focus on the entry-11 list selects 11.
        Call ChangePreset(11, False)
    End Sub

    Private Sub Preset11ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset11ShowList.Click
        Call ChangePreset(11, False)
    End Sub

    ''' <summary>
    ''' The number control for entry 11 reacts to Click and passes 11.
    ''' </summary>
    Private Sub PresetNum11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum11.Click
        Call ChangePreset(11, False)
    End Sub

    ''' <summary>
    ''' Preset 12 entry; all seven handlers pass 12.
    ''' </summary>
    Private Sub Preset12NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12NameL1.Enter
        ' Entry 12 keeps the standard shape: two Enter handlers and five Click handlers, all
        ' passing 12 and False.
        Call ChangePreset(12, False)
    End Sub

    Private Sub Preset12NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12NameL1.Click
        Call ChangePreset(12, False)
    End Sub

    Private Sub Preset12NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12NameL2.Click
        ' Click-only; passes 12.
        Call ChangePreset(12, False)
    End Sub

    Private Sub Preset12Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12Chem.Click
        Call ChangePreset(12, False)
    End Sub

    Private Sub Preset12ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12ShowList.Enter
        ' Keyboard focus on the entry-12 list selects 12.
        Call ChangePreset(12, False)
    End Sub

    Private Sub Preset12ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset12ShowList.Click
        Call ChangePreset(12, False)
    End Sub

    ''' <summary>
    ''' PresetNum12 passes 12; its displayed value is not read.
    ''' </summary>
    Private Sub PresetNum12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum12.Click
        Call ChangePreset(12, False)
    End Sub

    ''' <summary>
    ''' Preset 13 entry; all seven handlers pass 13.
    ''' </summary>
    Private Sub Preset13NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13NameL1.Enter
        ' If ChangePreset itself focuses a control of entry 13, this handler calls
        ' ChangePreset(13, False) again while the first call is still running.
        Call ChangePreset(13, False)
    End Sub

    Private Sub Preset13NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13NameL1.Click
        Call ChangePreset(13, False)
    End Sub

    Private Sub Preset13NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13NameL2.Click
        Call ChangePreset(13, False)
    End Sub

    Private Sub Preset13Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13Chem.Click
        ' Chem for entry 13 passes 13 on Click.
        Call ChangePreset(13, False)
    End Sub

    Private Sub Preset13ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13ShowList.Enter
        Call ChangePreset(13, False)
    End Sub

    Private Sub Preset13ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset13ShowList.Click
        Call ChangePreset(13, False)
    End Sub

    ''' <summary>
    ''' The number control for entry 13 passes 13.
    ''' </summary>
    Private Sub PresetNum13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum13.Click
        Call ChangePreset(13, False)
    End Sub

    ''' <summary>
    ''' Preset 14 entry; all seven handlers pass 14.
    ''' </summary>
    Private Sub Preset14NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14NameL1.Enter
        ' Trace for entry 14: a mouse click on an unfocused NameL1 gives ChangePreset(14, False)
        ' from Enter, then again from Click. A second click on the now-focused control gives a
        ' single call.
        Call ChangePreset(14, False)
    End Sub

    Private Sub Preset14NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14NameL1.Click
        Call ChangePreset(14, False)
    End Sub

    Private Sub Preset14NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14NameL2.Click
        Call ChangePreset(14, False)
    End Sub

    Private Sub Preset14Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14Chem.Click
        ' Chem of entry 14 reacts to Click alone.
        Call ChangePreset(14, False)
    End Sub

    Private Sub Preset14ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14ShowList.Enter
        Call ChangePreset(14, False)
    End Sub

    Private Sub Preset14ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset14ShowList.Click
        Call ChangePreset(14, False)
    End Sub

    ''' <summary>
    ''' PresetNum14 passes 14.
    ''' </summary>
    Private Sub PresetNum14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum14.Click
        Call ChangePreset(14, False)
    End Sub

    ''' <summary>
    ''' Preset 15 entry; all seven handlers pass 15.
    ''' </summary>
    Private Sub Preset15NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15NameL1.Enter
        ' Entry 15 selects on focus through NameL1, as every entry from 5 on does.
        Call ChangePreset(15, False)
    End Sub

    Private Sub Preset15NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15NameL1.Click
        Call ChangePreset(15, False)
    End Sub

    Private Sub Preset15NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15NameL2.Click
        Call ChangePreset(15, False)
    End Sub

    Private Sub Preset15Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15Chem.Click
        ' Passes 15 on a click.
        Call ChangePreset(15, False)
    End Sub

    Private Sub Preset15ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15ShowList.Enter
        Call ChangePreset(15, False)
    End Sub

    Private Sub Preset15ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset15ShowList.Click
        Call ChangePreset(15, False)
    End Sub

    ''' <summary>
    ''' PresetNum15 passes 15, and its text is not read here.
    ''' </summary>
    Private Sub PresetNum15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum15.Click
        Call ChangePreset(15, False)
    End Sub

    ''' <summary>
    ''' Preset 16 entry; all seven handlers pass 16.
    ''' </summary>
    Private Sub Preset16NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16NameL1.Enter
        ' Focus reaching Preset16NameL1 gives ChangePreset(16, False).
        Call ChangePreset(16, False)
    End Sub

    Private Sub Preset16NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16NameL1.Click
        Call ChangePreset(16, False)
    End Sub

    Private Sub Preset16NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16NameL2.Click
        Call ChangePreset(16, False)
    End Sub

    Private Sub Preset16Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16Chem.Click
        ' Chem for entry 16 passes 16 on Click.
        Call ChangePreset(16, False)
    End Sub

    Private Sub Preset16ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16ShowList.Enter
        Call ChangePreset(16, False)
    End Sub

    Private Sub Preset16ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset16ShowList.Click
        Call ChangePreset(16, False)
    End Sub

    ''' <summary>
    ''' The number control for entry 16 passes 16.
    ''' </summary>
    Private Sub PresetNum16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum16.Click
        Call ChangePreset(16, False)
    End Sub

    ''' <summary>
    ''' Preset 17 entry; all seven handlers pass 17.
    ''' </summary>
    Private Sub Preset17NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17NameL1.Enter
        ' Focus reaching Preset17NameL1 gives ChangePreset(17, False).
        Call ChangePreset(17, False)
    End Sub

    Private Sub Preset17NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17NameL1.Click
        Call ChangePreset(17, False)
    End Sub

    Private Sub Preset17NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17NameL2.Click
        Call ChangePreset(17, False)
    End Sub

    Private Sub Preset17Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17Chem.Click
        ' Click-only; passes 17.
        Call ChangePreset(17, False)
    End Sub

    Private Sub Preset17ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17ShowList.Enter
        Call ChangePreset(17, False)
    End Sub

    Private Sub Preset17ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset17ShowList.Click
        Call ChangePreset(17, False)
    End Sub

    ''' <summary>
    ''' The number control for entry 17 passes 17.
    ''' </summary>
    Private Sub PresetNum17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum17.Click
        Call ChangePreset(17, False)
    End Sub

    ''' <summary>
    ''' Preset 18 entry; all seven handlers pass 18.
    ''' </summary>
    Private Sub Preset18NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18NameL1.Enter
        ' Focus reaching Preset18NameL1 gives ChangePreset(18, False).
        Call ChangePreset(18, False)
    End Sub

    Private Sub Preset18NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18NameL1.Click
        Call ChangePreset(18, False)
    End Sub

    Private Sub Preset18NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18NameL2.Click
        Call ChangePreset(18, False)
    End Sub

    Private Sub Preset18Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18Chem.Click
        ' Click-only; passes 18.
        Call ChangePreset(18, False)
    End Sub

    Private Sub Preset18ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18ShowList.Enter
        Call ChangePreset(18, False)
    End Sub

    Private Sub Preset18ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset18ShowList.Click
        Call ChangePreset(18, False)
    End Sub

    ''' <summary>
    ''' PresetNum18 passes 18.
    ''' </summary>
    Private Sub PresetNum18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum18.Click
        Call ChangePreset(18, False)
    End Sub

    ''' <summary>
    ''' Preset 19 entry; all seven handlers pass 19.
    ''' </summary>
    Private Sub Preset19NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19NameL1.Enter
        ' Focus reaching Preset19NameL1 gives ChangePreset(19, False). This standard entry has the
        ' same number as the last timed name index, T19, yet passes 19 rather than 44.
        Call ChangePreset(19, False)
    End Sub

    Private Sub Preset19NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19NameL1.Click
        Call ChangePreset(19, False)
    End Sub

    Private Sub Preset19NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19NameL2.Click
        Call ChangePreset(19, False)
    End Sub

    Private Sub Preset19Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19Chem.Click
        ' Click-only; passes 19.
        Call ChangePreset(19, False)
    End Sub

    Private Sub Preset19ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19ShowList.Enter
        Call ChangePreset(19, False)
    End Sub

    Private Sub Preset19ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset19ShowList.Click
        Call ChangePreset(19, False)
    End Sub

    ''' <summary>
    ''' PresetNum19 passes 19, matching its name with no offset.
    ''' </summary>
    Private Sub PresetNum19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum19.Click
        Call ChangePreset(19, False)
    End Sub

    ''' <summary>
    ''' Preset 20 entry; all seven handlers pass 20.
    ''' </summary>
    Private Sub Preset20NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20NameL1.Enter
        ' Focus reaching Preset20NameL1 gives ChangePreset(20, False).
        Call ChangePreset(20, False)
    End Sub

    Private Sub Preset20NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20NameL1.Click
        Call ChangePreset(20, False)
    End Sub

    Private Sub Preset20NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20NameL2.Click
        Call ChangePreset(20, False)
    End Sub

    Private Sub Preset20Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20Chem.Click
        ' Click-only; passes 20.
        Call ChangePreset(20, False)
    End Sub

    Private Sub Preset20ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20ShowList.Enter
        Call ChangePreset(20, False)
    End Sub

    Private Sub Preset20ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset20ShowList.Click
        Call ChangePreset(20, False)
    End Sub

    ''' <summary>
    ''' PresetNum20 passes 20.
    ''' </summary>
    Private Sub PresetNum20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum20.Click
        Call ChangePreset(20, False)
    End Sub

    ''' <summary>
    ''' Preset 21 entry; all seven handlers pass 21.
    ''' </summary>
    Private Sub Preset21NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21NameL1.Enter
        ' Focus reaching Preset21NameL1 gives ChangePreset(21, False).
        Call ChangePreset(21, False)
    End Sub

    Private Sub Preset21NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21NameL1.Click
        Call ChangePreset(21, False)
    End Sub

    Private Sub Preset21NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21NameL2.Click
        Call ChangePreset(21, False)
    End Sub

    Private Sub Preset21Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21Chem.Click
        ' Click-only; passes 21.
        Call ChangePreset(21, False)
    End Sub

    Private Sub Preset21ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21ShowList.Enter
        Call ChangePreset(21, False)
    End Sub

    Private Sub Preset21ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset21ShowList.Click
        Call ChangePreset(21, False)
    End Sub

    ''' <summary>
    ''' PresetNum21 passes 21.
    ''' </summary>
    Private Sub PresetNum21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum21.Click
        Call ChangePreset(21, False)
    End Sub

    ''' <summary>
    ''' Preset 22 entry; all seven handlers pass 22.
    ''' </summary>
    Private Sub Preset22NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22NameL1.Enter
        ' Focus reaching Preset22NameL1 gives ChangePreset(22, False).
        Call ChangePreset(22, False)
    End Sub

    Private Sub Preset22NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22NameL1.Click
        Call ChangePreset(22, False)
    End Sub

    Private Sub Preset22NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22NameL2.Click
        Call ChangePreset(22, False)
    End Sub

    Private Sub Preset22Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22Chem.Click
        ' Click-only; passes 22.
        Call ChangePreset(22, False)
    End Sub

    Private Sub Preset22ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22ShowList.Enter
        Call ChangePreset(22, False)
    End Sub

    Private Sub Preset22ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset22ShowList.Click
        Call ChangePreset(22, False)
    End Sub

    ''' <summary>
    ''' PresetNum22 passes 22.
    ''' </summary>
    Private Sub PresetNum22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum22.Click
        Call ChangePreset(22, False)
    End Sub

    ''' <summary>
    ''' Preset 23 entry; all seven handlers pass 23.
    ''' </summary>
    Private Sub Preset23NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23NameL1.Enter
        ' Focus reaching Preset23NameL1 gives ChangePreset(23, False).
        Call ChangePreset(23, False)
    End Sub

    Private Sub Preset23NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23NameL1.Click
        Call ChangePreset(23, False)
    End Sub

    Private Sub Preset23NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23NameL2.Click
        Call ChangePreset(23, False)
    End Sub

    Private Sub Preset23Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23Chem.Click
        ' Click-only; passes 23.
        Call ChangePreset(23, False)
    End Sub

    Private Sub Preset23ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23ShowList.Enter
        Call ChangePreset(23, False)
    End Sub

    Private Sub Preset23ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset23ShowList.Click
        Call ChangePreset(23, False)
    End Sub

    ''' <summary>
    ''' PresetNum23 passes 23.
    ''' </summary>
    Private Sub PresetNum23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum23.Click
        Call ChangePreset(23, False)
    End Sub

    ''' <summary>
    ''' Preset 24 entry; all seven handlers pass 24.
    ''' </summary>
    Private Sub Preset24NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24NameL1.Enter
        ' Focus reaching Preset24NameL1 gives ChangePreset(24, False). The following entry, 25, is
        ' the last one before the timed range.
        Call ChangePreset(24, False)
    End Sub

    Private Sub Preset24NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24NameL1.Click
        Call ChangePreset(24, False)
    End Sub

    Private Sub Preset24NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24NameL2.Click
        Call ChangePreset(24, False)
    End Sub

    Private Sub Preset24Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24Chem.Click
        ' Click-only; passes 24.
        Call ChangePreset(24, False)
    End Sub

    Private Sub Preset24ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24ShowList.Enter
        Call ChangePreset(24, False)
    End Sub

    Private Sub Preset24ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset24ShowList.Click
        Call ChangePreset(24, False)
    End Sub

    ''' <summary>
    ''' PresetNum24 passes 24.
    ''' </summary>
    Private Sub PresetNum24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum24.Click
        Call ChangePreset(24, False)
    End Sub

    ''' <summary>
    ''' Preset 25 is the last standard entry. Timed numbering starts at 26, one above it, so the two
    ''' ranges do not overlap. Renumbering the standard presets past 25 would collide with T1.
    ''' </summary>
    Private Sub Preset25NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25NameL1.Enter
        ' 25 is the top of the standard range in this file. The nearest timed argument is 26, one
        ' above it.
        Call ChangePreset(25, False)
    End Sub

    Private Sub Preset25NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25NameL1.Click
        Call ChangePreset(25, False)
    End Sub

    Private Sub Preset25NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25NameL2.Click
        Call ChangePreset(25, False)
    End Sub

    Private Sub Preset25Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25Chem.Click
        ' Click-only; passes 25.
        Call ChangePreset(25, False)
    End Sub

    Private Sub Preset25ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25ShowList.Enter
        Call ChangePreset(25, False)
    End Sub

    Private Sub Preset25ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preset25ShowList.Click
        Call ChangePreset(25, False)
    End Sub

    ''' <summary>
    ''' PresetNum25 passes 25, the largest argument of any standard handler here.
    ''' </summary>
    Private Sub PresetNum25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNum25.Click
        Call ChangePreset(25, False)
    End Sub

    ''' <summary>
    ''' Timed entries start here. Their control names count from T1, but the number passed is 25 +
    ''' the T index, so T1 passes 26. The name index and the argument therefore differ by 25 in
    ''' every timed handler.
    ''' </summary>
    Private Sub PresetT1NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1NameL1.Enter
        ' Subtracting 25 from an argument recovers the T index, so 26 − 25 = 1. In this file an
        ' argument of 25 or less comes from a standard handler, and 26 or more from a timed
        ' handler.
        Call ChangePreset(26, False)
    End Sub

    Private Sub PresetT1NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1NameL1.Click
        ' For an unfocused control this repeats the 26 just passed from Enter; for a focused one
        ' it is the single call.
        Call ChangePreset(26, False)
    End Sub

    Private Sub PresetT1NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1NameL2.Click
        ' Passes 26 like the rest of T1. A standard handler copied here with its literal kept
        ' would select a standard entry instead of this timed one.
        Call ChangePreset(26, False)
    End Sub

    Private Sub PresetT1Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1Chem.Click
        ' Chem for T1 passes 26 on Click.
        Call ChangePreset(26, False)
    End Sub

    ''' <summary>
    ''' The same Enter-then-Click pairing applies to timed entries, so one click on an unfocused
    ''' list calls ChangePreset(26, False) twice.
    ''' </summary>
    Private Sub PresetT1ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1ShowList.Enter
        ' Keyboard focus on the T1 list selects 26 without a click.
        Call ChangePreset(26, False)
    End Sub

    ''' <summary>
    ''' Reached without a preceding Enter when the T1 list already has focus.
    ''' </summary>
    Private Sub PresetT1ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT1ShowList.Click
        Call ChangePreset(26, False)
    End Sub

    ''' <summary>
    ''' PresetNumT1 is the number control of the first timed entry. It still passes 26, not 1.
    ''' </summary>
    Private Sub PresetNumT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT1.Click
        Call ChangePreset(26, False)
    End Sub

    ''' <summary>
    ''' T2 entry: 25 + 2 = 27 in all seven handlers.
    ''' </summary>
    Private Sub PresetT2NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2NameL1.Enter
        ' Focus on T2's NameL1 selects 27, and 27 − 25 = 2 recovers the T index.
        Call ChangePreset(27, False)
    End Sub

    Private Sub PresetT2NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2NameL1.Click
        Call ChangePreset(27, False)
    End Sub

    Private Sub PresetT2NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2NameL2.Click
        Call ChangePreset(27, False)
    End Sub

    Private Sub PresetT2Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2Chem.Click
        ' Chem for T2 passes 27.
        Call ChangePreset(27, False)
    End Sub

    Private Sub PresetT2ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2ShowList.Enter
        Call ChangePreset(27, False)
    End Sub

    Private Sub PresetT2ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT2ShowList.Click
        Call ChangePreset(27, False)
    End Sub

    ''' <summary>
    ''' PresetNumT2 passes 27, even though its name ends in 2.
    ''' </summary>
    Private Sub PresetNumT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT2.Click
        Call ChangePreset(27, False)
    End Sub

    ''' <summary>
    ''' T3 entry: 25 + 3 = 28 in all seven handlers.
    ''' </summary>
    Private Sub PresetT3NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3NameL1.Enter
        ' Focus on T3's NameL1 selects 28 (28 − 25 = 3).
        Call ChangePreset(28, False)
    End Sub

    Private Sub PresetT3NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3NameL1.Click
        Call ChangePreset(28, False)
    End Sub

    Private Sub PresetT3NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3NameL2.Click
        Call ChangePreset(28, False)
    End Sub

    Private Sub PresetT3Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3Chem.Click
        ' Chem for T3 passes 28 on Click.
        Call ChangePreset(28, False)
    End Sub

    Private Sub PresetT3ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3ShowList.Enter
        Call ChangePreset(28, False)
    End Sub

    Private Sub PresetT3ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT3ShowList.Click
        Call ChangePreset(28, False)
    End Sub

    ''' <summary>
    ''' PresetNumT3 passes 28, not 3.
    ''' </summary>
    Private Sub PresetNumT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT3.Click
        Call ChangePreset(28, False)
    End Sub

    ''' <summary>
    ''' T4 entry: 25 + 4 = 29 in all seven handlers.
    ''' </summary>
    Private Sub PresetT4NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4NameL1.Enter
        ' Focus on T4's NameL1 selects 29 (29 − 25 = 4).
        Call ChangePreset(29, False)
    End Sub

    Private Sub PresetT4NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4NameL1.Click
        Call ChangePreset(29, False)
    End Sub

    Private Sub PresetT4NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4NameL2.Click
        Call ChangePreset(29, False)
    End Sub

    Private Sub PresetT4Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4Chem.Click
        ' Chem for T4 passes 29 on Click.
        Call ChangePreset(29, False)
    End Sub

    Private Sub PresetT4ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4ShowList.Enter
        Call ChangePreset(29, False)
    End Sub

    Private Sub PresetT4ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT4ShowList.Click
        Call ChangePreset(29, False)
    End Sub

    ''' <summary>
    ''' PresetNumT4 passes 29, not 4.
    ''' </summary>
    Private Sub PresetNumT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT4.Click
        Call ChangePreset(29, False)
    End Sub

    ''' <summary>
    ''' T5 entry: 25 + 5 = 30, passed by all seven of its handlers. Like the other entries, two of
    ''' them react to focus and five to clicks.
    ''' </summary>
    Private Sub PresetT5NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5NameL1.Enter
        Call ChangePreset(30, False)
    End Sub

    Private Sub PresetT5NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5NameL1.Click
        ' For an unfocused control this repeats the 30 passed from Enter just before it.
        Call ChangePreset(30, False)
    End Sub

    Private Sub PresetT5NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5NameL2.Click
        Call ChangePreset(30, False)
    End Sub

    Private Sub PresetT5Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5Chem.Click
        ' Chem for T5 passes 30 on Click.
        Call ChangePreset(30, False)
    End Sub

    ''' <summary>
    ''' Focus on the T5 list selects the same number as every other T5 control.
    ''' </summary>
    Private Sub PresetT5ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5ShowList.Enter
        Call ChangePreset(30, False)
    End Sub

    Private Sub PresetT5ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT5ShowList.Click
        Call ChangePreset(30, False)
    End Sub

    Private Sub PresetNumT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT5.Click
        ' PresetNumT5 passes 30, not 5.
        Call ChangePreset(30, False)
    End Sub

    ''' <summary>
    ''' T6 entry returns to literals: 25 + 6 = 31 in all seven handlers.
    ''' </summary>
    Private Sub PresetT6NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6NameL1.Enter
        ' Focus on T6's NameL1 selects 31 (31 − 25 = 6).
        Call ChangePreset(31, False)
    End Sub

    Private Sub PresetT6NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6NameL1.Click
        Call ChangePreset(31, False)
    End Sub

    Private Sub PresetT6NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6NameL2.Click
        Call ChangePreset(31, False)
    End Sub

    Private Sub PresetT6Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6Chem.Click
        ' Chem for T6 passes 31 on Click.
        Call ChangePreset(31, False)
    End Sub

    Private Sub PresetT6ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6ShowList.Enter
        Call ChangePreset(31, False)
    End Sub

    Private Sub PresetT6ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT6ShowList.Click
        Call ChangePreset(31, False)
    End Sub

    ''' <summary>
    ''' PresetNumT6 passes 31, not 6.
    ''' </summary>
    Private Sub PresetNumT6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT6.Click
        Call ChangePreset(31, False)
    End Sub

    ''' <summary>
    ''' T7 entry: 25 + 7 = 32 in all seven handlers.
    ''' </summary>
    Private Sub PresetT7NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7NameL1.Enter
        ' Focus on T7's NameL1 selects 32 (32 − 25 = 7).
        Call ChangePreset(32, False)
    End Sub

    Private Sub PresetT7NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7NameL1.Click
        Call ChangePreset(32, False)
    End Sub

    Private Sub PresetT7NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7NameL2.Click
        Call ChangePreset(32, False)
    End Sub

    Private Sub PresetT7Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7Chem.Click
        ' Chem for T7 passes 32 on Click.
        Call ChangePreset(32, False)
    End Sub

    Private Sub PresetT7ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7ShowList.Enter
        Call ChangePreset(32, False)
    End Sub

    Private Sub PresetT7ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT7ShowList.Click
        Call ChangePreset(32, False)
    End Sub

    ''' <summary>
    ''' PresetNumT7 passes 32, not 7.
    ''' </summary>
    Private Sub PresetNumT7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT7.Click
        Call ChangePreset(32, False)
    End Sub

    ''' <summary>
    ''' T8 entry: 25 + 8 = 33 in all seven handlers.
    ''' </summary>
    Private Sub PresetT8NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8NameL1.Enter
        ' Focus on T8's NameL1 selects 33 (33 − 25 = 8).
        Call ChangePreset(33, False)
    End Sub

    Private Sub PresetT8NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8NameL1.Click
        Call ChangePreset(33, False)
    End Sub

    Private Sub PresetT8NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8NameL2.Click
        Call ChangePreset(33, False)
    End Sub

    Private Sub PresetT8Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8Chem.Click
        ' Chem for T8 passes 33 on Click.
        Call ChangePreset(33, False)
    End Sub

    Private Sub PresetT8ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8ShowList.Enter
        Call ChangePreset(33, False)
    End Sub

    Private Sub PresetT8ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT8ShowList.Click
        Call ChangePreset(33, False)
    End Sub

    ''' <summary>
    ''' PresetNumT8 passes 33, not 8.
    ''' </summary>
    Private Sub PresetNumT8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT8.Click
        Call ChangePreset(33, False)
    End Sub

    ''' <summary>
    ''' T9 entry: 25 + 9 = 34 in all seven handlers.
    ''' </summary>
    Private Sub PresetT9NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9NameL1.Enter
        ' Focus on T9's NameL1 selects 34 (34 − 25 = 9).
        Call ChangePreset(34, False)
    End Sub

    Private Sub PresetT9NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9NameL1.Click
        Call ChangePreset(34, False)
    End Sub

    Private Sub PresetT9NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9NameL2.Click
        Call ChangePreset(34, False)
    End Sub

    Private Sub PresetT9Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9Chem.Click
        ' Chem for T9 passes 34 on Click.
        Call ChangePreset(34, False)
    End Sub

    Private Sub PresetT9ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9ShowList.Enter
        Call ChangePreset(34, False)
    End Sub

    Private Sub PresetT9ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT9ShowList.Click
        Call ChangePreset(34, False)
    End Sub

    ''' <summary>
    ''' PresetNumT9 passes 34, not 9.
    ''' </summary>
    Private Sub PresetNumT9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT9.Click
        Call ChangePreset(34, False)
    End Sub

    ''' <summary>
    ''' T10 entry: 25 + 10 = 35. From here the T index has two digits, and the offset of 25 still
    ''' holds.
    ''' </summary>
    Private Sub PresetT10NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10NameL1.Enter
        ' Focus on T10's NameL1 selects 35. Reading the two-digit name with the offset gives 10 +
        ' 25 = 35.
        Call ChangePreset(35, False)
    End Sub

    Private Sub PresetT10NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10NameL1.Click
        Call ChangePreset(35, False)
    End Sub

    Private Sub PresetT10NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10NameL2.Click
        Call ChangePreset(35, False)
    End Sub

    Private Sub PresetT10Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10Chem.Click
        ' Chem for T10 passes 35 on Click.
        Call ChangePreset(35, False)
    End Sub

    Private Sub PresetT10ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10ShowList.Enter
        Call ChangePreset(35, False)
    End Sub

    Private Sub PresetT10ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT10ShowList.Click
        Call ChangePreset(35, False)
    End Sub

    ''' <summary>
    ''' PresetNumT10 passes 35, not 10. A standard-style literal of 10 would select standard entry
    ''' 10 instead.
    ''' </summary>
    Private Sub PresetNumT10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT10.Click
        Call ChangePreset(35, False)
    End Sub

    ''' <summary>
    ''' T11 entry: 25 + 11 = 36 in all seven handlers.
    ''' </summary>
    Private Sub PresetT11NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11NameL1.Enter
        ' Focus on T11's NameL1 selects 36 (36 − 25 = 11).
        Call ChangePreset(36, False)
    End Sub

    Private Sub PresetT11NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11NameL1.Click
        Call ChangePreset(36, False)
    End Sub

    Private Sub PresetT11NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11NameL2.Click
        Call ChangePreset(36, False)
    End Sub

    Private Sub PresetT11Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11Chem.Click
        ' Chem for T11 passes 36 on Click.
        Call ChangePreset(36, False)
    End Sub

    Private Sub PresetT11ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11ShowList.Enter
        Call ChangePreset(36, False)
    End Sub

    Private Sub PresetT11ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT11ShowList.Click
        Call ChangePreset(36, False)
    End Sub

    ''' <summary>
    ''' PresetNumT11 passes 36, not 11.
    ''' </summary>
    Private Sub PresetNumT11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT11.Click
        Call ChangePreset(36, False)
    End Sub

    ''' <summary>
    ''' T12 entry: 25 + 12 = 37 in all seven handlers.
    ''' </summary>
    Private Sub PresetT12NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12NameL1.Enter
        ' Focus on T12's NameL1 selects 37 (37 − 25 = 12).
        Call ChangePreset(37, False)
    End Sub

    Private Sub PresetT12NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12NameL1.Click
        Call ChangePreset(37, False)
    End Sub

    Private Sub PresetT12NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12NameL2.Click
        Call ChangePreset(37, False)
    End Sub

    Private Sub PresetT12Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12Chem.Click
        ' Chem for T12 passes 37 on Click.
        Call ChangePreset(37, False)
    End Sub

    Private Sub PresetT12ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12ShowList.Enter
        Call ChangePreset(37, False)
    End Sub

    Private Sub PresetT12ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT12ShowList.Click
        Call ChangePreset(37, False)
    End Sub

    ''' <summary>
    ''' PresetNumT12 passes 37, not 12.
    ''' </summary>
    Private Sub PresetNumT12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT12.Click
        Call ChangePreset(37, False)
    End Sub

    ''' <summary>
    ''' T13 entry: 25 + 13 = 38 in all seven handlers.
    ''' </summary>
    Private Sub PresetT13NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13NameL1.Enter
        ' Focus on T13's NameL1 selects 38 (38 − 25 = 13).
        Call ChangePreset(38, False)
    End Sub

    Private Sub PresetT13NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13NameL1.Click
        Call ChangePreset(38, False)
    End Sub

    Private Sub PresetT13NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13NameL2.Click
        Call ChangePreset(38, False)
    End Sub

    Private Sub PresetT13Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13Chem.Click
        ' Chem for T13 passes 38 on Click.
        Call ChangePreset(38, False)
    End Sub

    Private Sub PresetT13ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13ShowList.Enter
        Call ChangePreset(38, False)
    End Sub

    Private Sub PresetT13ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT13ShowList.Click
        Call ChangePreset(38, False)
    End Sub

    ''' <summary>
    ''' PresetNumT13 passes 38, not 13.
    ''' </summary>
    Private Sub PresetNumT13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT13.Click
        Call ChangePreset(38, False)
    End Sub

    ''' <summary>
    ''' T14 entry: 25 + 14 = 39 in all seven handlers.
    ''' </summary>
    Private Sub PresetT14NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14NameL1.Enter
        ' Focus on T14's NameL1 selects 39 (39 − 25 = 14).
        Call ChangePreset(39, False)
    End Sub

    Private Sub PresetT14NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14NameL1.Click
        Call ChangePreset(39, False)
    End Sub

    Private Sub PresetT14NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14NameL2.Click
        Call ChangePreset(39, False)
    End Sub

    Private Sub PresetT14Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14Chem.Click
        ' Chem for T14 passes 39 on Click.
        Call ChangePreset(39, False)
    End Sub

    Private Sub PresetT14ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14ShowList.Enter
        Call ChangePreset(39, False)
    End Sub

    Private Sub PresetT14ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT14ShowList.Click
        Call ChangePreset(39, False)
    End Sub

    ''' <summary>
    ''' PresetNumT14 passes 39, not 14.
    ''' </summary>
    Private Sub PresetNumT14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT14.Click
        Call ChangePreset(39, False)
    End Sub

    ''' <summary>
    ''' T15 entry: 25 + 15 = 40 in all seven handlers.
    ''' </summary>
    Private Sub PresetT15NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15NameL1.Enter
        ' Focus on T15's NameL1 selects 40 (40 − 25 = 15).
        Call ChangePreset(40, False)
    End Sub

    Private Sub PresetT15NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15NameL1.Click
        Call ChangePreset(40, False)
    End Sub

    Private Sub PresetT15NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15NameL2.Click
        Call ChangePreset(40, False)
    End Sub

    Private Sub PresetT15Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15Chem.Click
        ' Chem for T15 passes 40 on Click.
        Call ChangePreset(40, False)
    End Sub

    Private Sub PresetT15ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15ShowList.Enter
        Call ChangePreset(40, False)
    End Sub

    Private Sub PresetT15ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT15ShowList.Click
        Call ChangePreset(40, False)
    End Sub

    ''' <summary>
    ''' PresetNumT15 passes 40, not 15.
    ''' </summary>
    Private Sub PresetNumT15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT15.Click
        Call ChangePreset(40, False)
    End Sub

    ''' <summary>
    ''' T16 entry: 25 + 16 = 41 in all seven handlers.
    ''' </summary>
    Private Sub PresetT16NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16NameL1.Enter
        ' Focus on T16's NameL1 selects 41 (41 − 25 = 16).
        Call ChangePreset(41, False)
    End Sub

    Private Sub PresetT16NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16NameL1.Click
        Call ChangePreset(41, False)
    End Sub

    Private Sub PresetT16NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16NameL2.Click
        Call ChangePreset(41, False)
    End Sub

    Private Sub PresetT16Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16Chem.Click
        ' Chem for T16 passes 41 on Click.
        Call ChangePreset(41, False)
    End Sub

    Private Sub PresetT16ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16ShowList.Enter
        Call ChangePreset(41, False)
    End Sub

    Private Sub PresetT16ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT16ShowList.Click
        Call ChangePreset(41, False)
    End Sub

    ''' <summary>
    ''' PresetNumT16 passes 41, not 16.
    ''' </summary>
    Private Sub PresetNumT16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT16.Click
        Call ChangePreset(41, False)
    End Sub

    ''' <summary>
    ''' T17 entry: 25 + 17 = 42 in all seven handlers.
    ''' </summary>
    Private Sub PresetT17NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17NameL1.Enter
        ' Focus on T17's NameL1 selects 42 (42 − 25 = 17).
        Call ChangePreset(42, False)
    End Sub

    Private Sub PresetT17NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17NameL1.Click
        Call ChangePreset(42, False)
    End Sub

    Private Sub PresetT17NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17NameL2.Click
        Call ChangePreset(42, False)
    End Sub

    Private Sub PresetT17Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17Chem.Click
        ' Chem for T17 passes 42 on Click.
        Call ChangePreset(42, False)
    End Sub

    Private Sub PresetT17ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17ShowList.Enter
        Call ChangePreset(42, False)
    End Sub

    Private Sub PresetT17ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT17ShowList.Click
        Call ChangePreset(42, False)
    End Sub

    ''' <summary>
    ''' PresetNumT17 passes 42, not 17.
    ''' </summary>
    Private Sub PresetNumT17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT17.Click
        Call ChangePreset(42, False)
    End Sub

    ''' <summary>
    ''' T18 entry: 25 + 18 = 43 in all seven handlers.
    ''' </summary>
    Private Sub PresetT18NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18NameL1.Enter
        ' Focus on T18's NameL1 selects 43 (43 − 25 = 18).
        Call ChangePreset(43, False)
    End Sub

    Private Sub PresetT18NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18NameL1.Click
        Call ChangePreset(43, False)
    End Sub

    Private Sub PresetT18NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18NameL2.Click
        Call ChangePreset(43, False)
    End Sub

    Private Sub PresetT18Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18Chem.Click
        ' Chem for T18 passes 43 on Click.
        Call ChangePreset(43, False)
    End Sub

    Private Sub PresetT18ShowList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18ShowList.Enter
        Call ChangePreset(43, False)
    End Sub

    Private Sub PresetT18ShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT18ShowList.Click
        Call ChangePreset(43, False)
    End Sub

    ''' <summary>
    ''' PresetNumT18 passes 43, not 18.
    ''' </summary>
    Private Sub PresetNumT18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetNumT18.Click
        Call ChangePreset(43, False)
    End Sub

    ''' <summary>
    ''' T19 entry: 25 + 19 = 44, the highest number passed to ChangePreset in this file.
    ''' </summary>
    Private Sub PresetT19NameL1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT19NameL1.Enter
        ' The timed arguments run from 26 to 44 with no gap, which is 19 numbers for indexes T1 to
        ' T19.
        Call ChangePreset(44, False)
    End Sub

    ''' <summary>
    ''' A click on an unfocused NameL1 raises Enter first, so ChangePreset(44, False) runs twice for
    ''' that click, as for every other entry.
    ''' </summary>
    Private Sub PresetT19NameL1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT19NameL1.Click
        Call ChangePreset(44, False)
    End Sub

    Private Sub PresetT19NameL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT19NameL2.Click
        ' Click-only; passes 44, the same as the NameL1 handlers of T19.
        Call ChangePreset(44, False)
    End Sub

    Private Sub PresetT19Chem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresetT19Chem.Click
        ' Chem for T19 passes 44 on Click, with the False flag every handler here uses.
        Call ChangePreset(44, False)
    End Sub

End Class
