Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Every handler here passes its T number plus 25 to ChangePreset. Here T19 gives 44, and the
    ''' last group, T50, gives 75. This group's handlers must all pass the same number, or one field
    ''' would select a different preset from the others.
    ''' </summary>
    Private Sub PresetT19ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT19ShowList.Enter
        ' T19 has three handlers in this file, one for each ShowList event and one for
        ' PresetNumT19. Every later group from T20 to T50 has seven. For T19, the ShowList and the
        ' number field are the only controls whose events reach ChangePreset here.
        ChangePreset(44, False)
    End Sub

    ''' <summary>
    ''' A mouse click on a list view that does not yet have focus raises Enter and then Click, so
    ''' ChangePreset(44, False) can run twice for one click. It has to give the same result when
    ''' called again with the preset that is already active.
    ''' </summary>
    Private Sub PresetT19ShowList_Click(sender As Object, e As EventArgs) Handles PresetT19ShowList.Click
        ' The preset is a literal in each handler, not something read from sender or e, and
        ' neither parameter is used. Whichever T19 control raised the event, the call is exactly
        ' ChangePreset(44, False).
        ChangePreset(44, False)
    End Sub

    ''' <summary>
    ''' The preset number label is matched only by Click, so tabbing onto it does not select the
    ''' preset through these handlers.
    ''' </summary>
    Private Sub PresetNumT19_Click(sender As Object, e As EventArgs) Handles PresetNumT19.Click
        ChangePreset(44, False)
    End Sub

    ''' <summary>
    ''' T20 selects preset 45 (20 + 25). Only NameL1 and ShowList use both Enter and Click. NameL2,
    ''' Chem and PresetNum react to clicks alone.
    ''' </summary>
    Private Sub PresetT20NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT20NameL1.Enter
        ' Enter is raised when NameL1 becomes the form's active control, whether the user tabs to
        ' it or clicks it. Keyboard navigation alone is therefore enough to select preset 45
        ' through this call.
        ChangePreset(45, False)
    End Sub

    ''' <summary>
    ''' Each Handles clause binds one event of one control, so the Enter and Click events of
    ''' PresetT20NameL1 need two separate methods. Handles only compiles against a WithEvents field
    ''' of MainForm, so renaming the control in the designer leaves this clause pointing at a name
    ''' that no longer exists, and the build fails.
    ''' </summary>
    Private Sub PresetT20NameL1_Click(sender As Object, e As EventArgs) Handles PresetT20NameL1.Click
        ' When NameL1 is clicked while another control has focus, this runs right after the Enter
        ' handler above. Preset 45 is then requested twice in a row with identical arguments.
        ChangePreset(45, False)
    End Sub

    ''' <summary>
    ''' NameL2 has no Enter handler among these, so reaching it by keyboard focus alone does not
    ''' call ChangePreset.
    ''' </summary>
    Private Sub PresetT20NameL2_Click(sender As Object, e As EventArgs) Handles PresetT20NameL2.Click
        ' The handler name carries T20, and 20 + 25 = 45, which matches the literal. The same
        ' subtraction on any handler in this file shows whether its number fits its group.
        ChangePreset(45, False)
    End Sub

    ''' <summary>
    ''' Like NameL2, the chemistry field selects its preset only on Click.
    ''' </summary>
    Private Sub PresetT20Chem_Click(sender As Object, e As EventArgs) Handles PresetT20Chem.Click
        ChangePreset(45, False)
    End Sub

    ''' <summary>
    ''' The ShowList pair mirrors the NameL1 pair. Enter covers focus arriving by keyboard or by a
    ''' first click, and Click covers the cases where focus is already there.
    ''' </summary>
    Private Sub PresetT20ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT20ShowList.Enter
        ChangePreset(45, False)
    End Sub

    Private Sub PresetT20ShowList_Click(sender As Object, e As EventArgs) Handles PresetT20ShowList.Click
        ' If ShowList already has focus, clicking it again raises Click but not Enter. Without
        ' this handler, that click would not call ChangePreset at all.
        ChangePreset(45, False)
    End Sub

    ''' <summary>
    ''' If the 45 here is renumbered, the other six T20 handlers above must change with it.
    ''' </summary>
    Private Sub PresetNumT20_Click(sender As Object, e As EventArgs) Handles PresetNumT20.Click
        ChangePreset(45, False)
    End Sub

    ''' <summary>
    ''' T21 selects preset 46 (21 + 25). This group has the same seven Enter and Click handlers as
    ''' T20.
    ''' </summary>
    Private Sub PresetT21NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT21NameL1.Enter
        ' The preset numbers run without gaps: T20 ends at 45 and T21 starts at 46. Each step of
        ' one in T raises the preset by one, up to 75 for T50, which gives 32 consecutive values
        ' from 44.
        ChangePreset(46, False)
    End Sub

    Private Sub PresetT21NameL1_Click(sender As Object, e As EventArgs) Handles PresetT21NameL1.Click
        ChangePreset(46, False)
    End Sub

    Private Sub PresetT21NameL2_Click(sender As Object, e As EventArgs) Handles PresetT21NameL2.Click
        ChangePreset(46, False)
    End Sub

    Private Sub PresetT21Chem_Click(sender As Object, e As EventArgs) Handles PresetT21Chem.Click
        ChangePreset(46, False)
    End Sub

    Private Sub PresetT21ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT21ShowList.Enter
        ' Tabbing from NameL1 to ShowList within T21 calls ChangePreset(46, False) once for each
        ' Enter, and the selected preset stays 46. Moving focus from a T21 control into a T22
        ' control that has an Enter handler switches the call to 47.
        ChangePreset(46, False)
    End Sub

    Private Sub PresetT21ShowList_Click(sender As Object, e As EventArgs) Handles PresetT21ShowList.Click
        ChangePreset(46, False)
    End Sub

    Private Sub PresetNumT21_Click(sender As Object, e As EventArgs) Handles PresetNumT21.Click
        ' Every entry point in the T21 group ends in the same call with the same two arguments.
        ' ChangePreset cannot tell whether a name field, the chemistry field, the list or the
        ' number field triggered it.
        ChangePreset(46, False)
    End Sub

    ''' <summary>
    ''' T22 selects preset 47 (22 + 25). All seven T22 handlers pass the same number.
    ''' </summary>
    Private Sub PresetT22NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT22NameL1.Enter
        ' WinForms raises Enter and Click one after the other on the UI thread. For a single
        ' click, the Enter call to ChangePreset has returned before the Click call starts.
        ChangePreset(47, False)
    End Sub

    Private Sub PresetT22NameL1_Click(sender As Object, e As EventArgs) Handles PresetT22NameL1.Click
        ChangePreset(47, False)
    End Sub

    Private Sub PresetT22NameL2_Click(sender As Object, e As EventArgs) Handles PresetT22NameL2.Click
        ' For T22, a click on NameL2 makes one call with (47, False). A click on an unfocused
        ' NameL1 makes two calls, and tabbing onto NameL1 makes one, from Enter alone.
        ChangePreset(47, False)
    End Sub

    Private Sub PresetT22Chem_Click(sender As Object, e As EventArgs) Handles PresetT22Chem.Click
        ChangePreset(47, False)
    End Sub

    Private Sub PresetT22ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT22ShowList.Enter
        ' Focus moving from a T21 control into this ShowList raises Enter here. The preset goes
        ' from 46 to 47 with one call, and no T21 handler runs on the way out, because no Leave
        ' event is handled in this file.
        ChangePreset(47, False)
    End Sub

    Private Sub PresetT22ShowList_Click(sender As Object, e As EventArgs) Handles PresetT22ShowList.Click
        ChangePreset(47, False)
    End Sub

    Private Sub PresetNumT22_Click(sender As Object, e As EventArgs) Handles PresetNumT22.Click
        ChangePreset(47, False)
    End Sub

    ''' <summary>
    ''' T23 selects preset 48 (23 + 25).
    ''' </summary>
    Private Sub PresetT23NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT23NameL1.Enter
        ' No code here looks up which group a control belongs to at run time. A control added to
        ' the T23 group selects 48 only if its own handler passes that literal.
        ChangePreset(48, False)
    End Sub

    Private Sub PresetT23NameL1_Click(sender As Object, e As EventArgs) Handles PresetT23NameL1.Click
        ChangePreset(48, False)
    End Sub

    Private Sub PresetT23NameL2_Click(sender As Object, e As EventArgs) Handles PresetT23NameL2.Click
        ' Subtracting the offset gives 48 − 25 = 23, the number in PresetT23NameL2. This click
        ' therefore selects the same preset as the other T23 fields.
        ChangePreset(48, False)
    End Sub

    Private Sub PresetT23Chem_Click(sender As Object, e As EventArgs) Handles PresetT23Chem.Click
        ChangePreset(48, False)
    End Sub

    Private Sub PresetT23ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT23ShowList.Enter
        ChangePreset(48, False)
    End Sub

    Private Sub PresetT23ShowList_Click(sender As Object, e As EventArgs) Handles PresetT23ShowList.Click
        ' A double click on the list raises Click, so a further ChangePreset(48, False) follows
        ' the first. Every repeat carries the same arguments as the call before it.
        ChangePreset(48, False)
    End Sub

    Private Sub PresetNumT23_Click(sender As Object, e As EventArgs) Handles PresetNumT23.Click
        ChangePreset(48, False)
    End Sub

    ''' <summary>
    ''' T24 selects preset 49 (24 + 25).
    ''' </summary>
    Private Sub PresetT24NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT24NameL1.Enter
        ' Counting the groups, T19 is first with 44 and T24 is sixth, and 44 + 5 = 49. That
        ' matches the literal and confirms no group between them was skipped.
        ChangePreset(49, False)
    End Sub

    Private Sub PresetT24NameL1_Click(sender As Object, e As EventArgs) Handles PresetT24NameL1.Click
        ChangePreset(49, False)
    End Sub

    Private Sub PresetT24NameL2_Click(sender As Object, e As EventArgs) Handles PresetT24NameL2.Click
        ChangePreset(49, False)
    End Sub

    Private Sub PresetT24Chem_Click(sender As Object, e As EventArgs) Handles PresetT24Chem.Click
        ChangePreset(49, False)
    End Sub

    Private Sub PresetT24ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT24ShowList.Enter
        ' The (sender As Object, e As EventArgs) signature fits EventHandler, which Enter and
        ' Click both use. That is why every handler in this file has the same shape whatever event
        ' it serves.
        ChangePreset(49, False)
    End Sub

    Private Sub PresetT24ShowList_Click(sender As Object, e As EventArgs) Handles PresetT24ShowList.Click
        ChangePreset(49, False)
    End Sub

    Private Sub PresetNumT24_Click(sender As Object, e As EventArgs) Handles PresetNumT24.Click
        ChangePreset(49, False)
    End Sub

    ''' <summary>
    ''' T25 selects preset 50 (25 + 25).
    ''' </summary>
    Private Sub PresetT25NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT25NameL1.Enter
        ' T25 is the seventh group counted from T19, and 44 + 6 = 50, which agrees with the
        ' literal. Each group's seven handlers share that one value.
        ChangePreset(50, False)
    End Sub

    Private Sub PresetT25NameL1_Click(sender As Object, e As EventArgs) Handles PresetT25NameL1.Click
        ChangePreset(50, False)
    End Sub

    Private Sub PresetT25NameL2_Click(sender As Object, e As EventArgs) Handles PresetT25NameL2.Click
        ' Tracing a user who clicks T25 NameL2 and then presses Tab onto T25 Chem gives one call
        ' with 50 and then none. Chem in this file reacts to Click only.
        ChangePreset(50, False)
    End Sub

    Private Sub PresetT25Chem_Click(sender As Object, e As EventArgs) Handles PresetT25Chem.Click
        ChangePreset(50, False)
    End Sub

    Private Sub PresetT25ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT25ShowList.Enter
        ' If focus moves into this ShowList from a control of another group, the preset switches
        ' to 50 on this Enter. A later click in the list then repeats the call with 50.
        ChangePreset(50, False)
    End Sub

    Private Sub PresetT25ShowList_Click(sender As Object, e As EventArgs) Handles PresetT25ShowList.Click
        ChangePreset(50, False)
    End Sub

    Private Sub PresetNumT25_Click(sender As Object, e As EventArgs) Handles PresetNumT25.Click
        ChangePreset(50, False)
    End Sub

    ''' <summary>
    ''' T26 selects preset 51 (26 + 25).
    ''' </summary>
    Private Sub PresetT26NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT26NameL1.Enter
        ' A stray literal in one handler would make a single field of T26 select a neighbouring
        ' preset. For example, 52 here would tie NameL1 focus to the T27 preset while clicks on
        ' the other T26 fields still chose 51.
        ChangePreset(51, False)
    End Sub

    Private Sub PresetT26NameL1_Click(sender As Object, e As EventArgs) Handles PresetT26NameL1.Click
        ChangePreset(51, False)
    End Sub

    Private Sub PresetT26NameL2_Click(sender As Object, e As EventArgs) Handles PresetT26NameL2.Click
        ' NameL2 of T26 joins the other Click-only fields of the group. Reaching it by keyboard
        ' leaves whatever preset was last selected, such as 51 if focus came from NameL1.
        ChangePreset(51, False)
    End Sub

    Private Sub PresetT26Chem_Click(sender As Object, e As EventArgs) Handles PresetT26Chem.Click
        ChangePreset(51, False)
    End Sub

    Private Sub PresetT26ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT26ShowList.Enter
        ' Each handler is bound once to its own control, so focus on PresetT26ShowList never
        ' triggers a T27 handler. The group a control selects follows only from the Handles clause
        ' naming it.
        ChangePreset(51, False)
    End Sub

    Private Sub PresetT26ShowList_Click(sender As Object, e As EventArgs) Handles PresetT26ShowList.Click
        ChangePreset(51, False)
    End Sub

    Private Sub PresetNumT26_Click(sender As Object, e As EventArgs) Handles PresetNumT26.Click
        ChangePreset(51, False)
    End Sub

    ''' <summary>
    ''' T27 selects preset 52 (27 + 25).
    ''' </summary>
    Private Sub PresetT27NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT27NameL1.Enter
        ' T27 gives 52 (27 + 25), so the T number and the preset differ by the same 25 here as in
        ' every group of this file.
        ChangePreset(52, False)
    End Sub

    Private Sub PresetT27NameL1_Click(sender As Object, e As EventArgs) Handles PresetT27NameL1.Click
        ChangePreset(52, False)
    End Sub

    Private Sub PresetT27NameL2_Click(sender As Object, e As EventArgs) Handles PresetT27NameL2.Click
        ' Because the second argument is the constant False in every call, the only thing a click
        ' on NameL2 of T27 changes in the call is the first argument, 52.
        ChangePreset(52, False)
    End Sub

    Private Sub PresetT27Chem_Click(sender As Object, e As EventArgs) Handles PresetT27Chem.Click
        ChangePreset(52, False)
    End Sub

    Private Sub PresetT27ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT27ShowList.Enter
        ' Tabbing onto PresetT27ShowList calls ChangePreset(52, False) even if 52 is already
        ' selected. Any response ChangePreset has to the preset number it receives follows on
        ' every such focus change.
        ChangePreset(52, False)
    End Sub

    Private Sub PresetT27ShowList_Click(sender As Object, e As EventArgs) Handles PresetT27ShowList.Click
        ChangePreset(52, False)
    End Sub

    Private Sub PresetNumT27_Click(sender As Object, e As EventArgs) Handles PresetNumT27.Click
        ChangePreset(52, False)
    End Sub

    ''' <summary>
    ''' T28 selects preset 53 (28 + 25).
    ''' </summary>
    Private Sub PresetT28NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT28NameL1.Enter
        ' T28 gives 53. Counted from T19 it is the tenth group, and 44 + 9 = 53 agrees.
        ChangePreset(53, False)
    End Sub

    Private Sub PresetT28NameL1_Click(sender As Object, e As EventArgs) Handles PresetT28NameL1.Click
        ChangePreset(53, False)
    End Sub

    Private Sub PresetT28NameL2_Click(sender As Object, e As EventArgs) Handles PresetT28NameL2.Click
        ' A click on NameL2 of T28 and a click on Chem of T28 produce identical calls. The order
        ' in which the user clicks within the group does not change the preset.
        ChangePreset(53, False)
    End Sub

    Private Sub PresetT28Chem_Click(sender As Object, e As EventArgs) Handles PresetT28Chem.Click
        ChangePreset(53, False)
    End Sub

    Private Sub PresetT28ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT28ShowList.Enter
        ' Focus landing on this ShowList by keyboard or by the first click selects 53 here, and a
        ' later click while it keeps focus reaches 53 through the Click handler below.
        ChangePreset(53, False)
    End Sub

    Private Sub PresetT28ShowList_Click(sender As Object, e As EventArgs) Handles PresetT28ShowList.Click
        ChangePreset(53, False)
    End Sub

    Private Sub PresetNumT28_Click(sender As Object, e As EventArgs) Handles PresetNumT28.Click
        ChangePreset(53, False)
    End Sub

    ''' <summary>
    ''' T29 selects preset 54 (29 + 25).
    ''' </summary>
    Private Sub PresetT29NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT29NameL1.Enter
        ' T29 selects 54. A user moving from T28 NameL1 to T29 NameL1 by Tab sees the calls go 53
        ' and then 54, one per Enter.
        ChangePreset(54, False)
    End Sub

    Private Sub PresetT29NameL1_Click(sender As Object, e As EventArgs) Handles PresetT29NameL1.Click
        ChangePreset(54, False)
    End Sub

    Private Sub PresetT29NameL2_Click(sender As Object, e As EventArgs) Handles PresetT29NameL2.Click
        ' Like every NameL2 handler here, this one is wired to Click alone. The keyboard path into
        ' the T29 group runs through NameL1 or ShowList.
        ChangePreset(54, False)
    End Sub

    Private Sub PresetT29Chem_Click(sender As Object, e As EventArgs) Handles PresetT29Chem.Click
        ChangePreset(54, False)
    End Sub

    Private Sub PresetT29ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT29ShowList.Enter
        ' Enter and Click on the same ShowList are both handled, so a single click from outside
        ' the group produces the sequence 54, 54.
        ChangePreset(54, False)
    End Sub

    Private Sub PresetT29ShowList_Click(sender As Object, e As EventArgs) Handles PresetT29ShowList.Click
        ChangePreset(54, False)
    End Sub

    Private Sub PresetNumT29_Click(sender As Object, e As EventArgs) Handles PresetNumT29.Click
        ChangePreset(54, False)
    End Sub

    ''' <summary>
    ''' T30 selects preset 55 (30 + 25).
    ''' </summary>
    Private Sub PresetT30NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT30NameL1.Enter
        ' T30 selects 55. This is the twelfth group, and 44 + 11 = 55.
        ChangePreset(55, False)
    End Sub

    Private Sub PresetT30NameL1_Click(sender As Object, e As EventArgs) Handles PresetT30NameL1.Click
        ChangePreset(55, False)
    End Sub

    Private Sub PresetT30NameL2_Click(sender As Object, e As EventArgs) Handles PresetT30NameL2.Click
        ' The Handles clause of this handler names PresetT30NameL2. If that name were reused in
        ' another group's handler, two groups would react to the same control.
        ChangePreset(55, False)
    End Sub

    Private Sub PresetT30Chem_Click(sender As Object, e As EventArgs) Handles PresetT30Chem.Click
        ChangePreset(55, False)
    End Sub

    Private Sub PresetT30ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT30ShowList.Enter
        ' The literal 55 appears in all seven T30 handlers. Searching for ChangePreset(55 finds
        ' every entry point of this group and none from another.
        ChangePreset(55, False)
    End Sub

    Private Sub PresetT30ShowList_Click(sender As Object, e As EventArgs) Handles PresetT30ShowList.Click
        ChangePreset(55, False)
    End Sub

    Private Sub PresetNumT30_Click(sender As Object, e As EventArgs) Handles PresetNumT30.Click
        ChangePreset(55, False)
    End Sub

    ''' <summary>
    ''' T31 selects preset 56 (31 + 25).
    ''' </summary>
    Private Sub PresetT31NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT31NameL1.Enter
        ' T31 selects 56, following T30's 55 without a gap.
        ChangePreset(56, False)
    End Sub

    Private Sub PresetT31NameL1_Click(sender As Object, e As EventArgs) Handles PresetT31NameL1.Click
        ChangePreset(56, False)
    End Sub

    Private Sub PresetT31NameL2_Click(sender As Object, e As EventArgs) Handles PresetT31NameL2.Click
        ' For T31, clicks on NameL2 and Chem both lead to 56, the value that NameL1 and ShowList
        ' also pass on focus.
        ChangePreset(56, False)
    End Sub

    Private Sub PresetT31Chem_Click(sender As Object, e As EventArgs) Handles PresetT31Chem.Click
        ChangePreset(56, False)
    End Sub

    Private Sub PresetT31ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT31ShowList.Enter
        ' When T31 ShowList gains focus from a T30 control, the sequence of calls is 56 here and
        ' then 56 again if the entering action was a mouse click.
        ChangePreset(56, False)
    End Sub

    Private Sub PresetT31ShowList_Click(sender As Object, e As EventArgs) Handles PresetT31ShowList.Click
        ChangePreset(56, False)
    End Sub

    Private Sub PresetNumT31_Click(sender As Object, e As EventArgs) Handles PresetNumT31.Click
        ChangePreset(56, False)
    End Sub

    ''' <summary>
    ''' T32 selects preset 57 (32 + 25).
    ''' </summary>
    Private Sub PresetT32NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT32NameL1.Enter
        ' T32 selects 57. Between T19 and T32 there are 14 groups, and 44 + 13 = 57.
        ChangePreset(57, False)
    End Sub

    Private Sub PresetT32NameL1_Click(sender As Object, e As EventArgs) Handles PresetT32NameL1.Click
        ChangePreset(57, False)
    End Sub

    Private Sub PresetT32NameL2_Click(sender As Object, e As EventArgs) Handles PresetT32NameL2.Click
        ' The T32 NameL2 click carries the same pair of arguments as the other six T32 handlers,
        ' so all of them select one preset.
        ChangePreset(57, False)
    End Sub

    Private Sub PresetT32Chem_Click(sender As Object, e As EventArgs) Handles PresetT32Chem.Click
        ChangePreset(57, False)
    End Sub

    Private Sub PresetT32ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT32ShowList.Enter
        ' Focus arriving on PresetT32ShowList by Tab calls ChangePreset(57, False) once, and a
        ' mouse click from another control calls it twice.
        ChangePreset(57, False)
    End Sub

    Private Sub PresetT32ShowList_Click(sender As Object, e As EventArgs) Handles PresetT32ShowList.Click
        ChangePreset(57, False)
    End Sub

    Private Sub PresetNumT32_Click(sender As Object, e As EventArgs) Handles PresetNumT32.Click
        ChangePreset(57, False)
    End Sub

    ''' <summary>
    ''' T33 selects preset 58 (33 + 25).
    ''' </summary>
    Private Sub PresetT33NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT33NameL1.Enter
        ' T33 selects 58. Handlers for T33 are bound by name, so they respond only to the
        ' PresetT33 controls and PresetNumT33.
        ChangePreset(58, False)
    End Sub

    Private Sub PresetT33NameL1_Click(sender As Object, e As EventArgs) Handles PresetT33NameL1.Click
        ChangePreset(58, False)
    End Sub

    Private Sub PresetT33NameL2_Click(sender As Object, e As EventArgs) Handles PresetT33NameL2.Click
        ' A click on T33 NameL2 after a click on T33 NameL1 repeats 58, so the selected preset
        ' does not change between them.
        ChangePreset(58, False)
    End Sub

    Private Sub PresetT33Chem_Click(sender As Object, e As EventArgs) Handles PresetT33Chem.Click
        ChangePreset(58, False)
    End Sub

    Private Sub PresetT33ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT33ShowList.Enter
        ' As with the other ShowList Enter handlers, this one selects the group's preset whenever
        ' focus arrives, here 58.
        ChangePreset(58, False)
    End Sub

    Private Sub PresetT33ShowList_Click(sender As Object, e As EventArgs) Handles PresetT33ShowList.Click
        ChangePreset(58, False)
    End Sub

    Private Sub PresetNumT33_Click(sender As Object, e As EventArgs) Handles PresetNumT33.Click
        ChangePreset(58, False)
    End Sub

    ''' <summary>
    ''' T34 selects preset 59 (34 + 25).
    ''' </summary>
    Private Sub PresetT34NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT34NameL1.Enter
        ' T34 selects 59. Its successor T35 passes 60, so the preset number still rises by one per
        ' group here.
        ChangePreset(59, False)
    End Sub

    Private Sub PresetT34NameL1_Click(sender As Object, e As EventArgs) Handles PresetT34NameL1.Click
        ChangePreset(59, False)
    End Sub

    Private Sub PresetT34NameL2_Click(sender As Object, e As EventArgs) Handles PresetT34NameL2.Click
        ' For T34, the Click-only fields NameL2, Chem and PresetNumT34 reach 59 only by mouse.
        ChangePreset(59, False)
    End Sub

    Private Sub PresetT34Chem_Click(sender As Object, e As EventArgs) Handles PresetT34Chem.Click
        ChangePreset(59, False)
    End Sub

    Private Sub PresetT34ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT34ShowList.Enter
        ' Entering PresetT34ShowList from a T35 control moves the selection down from 60 to 59.
        ' The handlers work in either direction because each passes an absolute number, not a
        ' step.
        ChangePreset(59, False)
    End Sub

    Private Sub PresetT34ShowList_Click(sender As Object, e As EventArgs) Handles PresetT34ShowList.Click
        ChangePreset(59, False)
    End Sub

    Private Sub PresetNumT34_Click(sender As Object, e As EventArgs) Handles PresetNumT34.Click
        ChangePreset(59, False)
    End Sub

    ''' <summary>
    ''' T35 selects preset 60, since 35 + 25 = 60. All seven of its handlers agree on that literal,
    ''' with the same Enter and Click layout as the groups around it.
    ''' </summary>
    Private Sub PresetT35NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT35NameL1.Enter
        ChangePreset(60, False)
    End Sub

    Private Sub PresetT35NameL1_Click(sender As Object, e As EventArgs) Handles PresetT35NameL1.Click
        ChangePreset(60, False)
    End Sub

    Private Sub PresetT35NameL2_Click(sender As Object, e As EventArgs) Handles PresetT35NameL2.Click
        ' A click on T35 NameL2 gives ChangePreset(60, False). T35 is the seventeenth group from
        ' T19, and 44 + 16 = 60 confirms it.
        ChangePreset(60, False)
    End Sub

    Private Sub PresetT35Chem_Click(sender As Object, e As EventArgs) Handles PresetT35Chem.Click
        ChangePreset(60, False)
    End Sub

    Private Sub PresetT35ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT35ShowList.Enter
        ' Focus reaching T35 ShowList selects 60 at once. A following Click on the same list, if
        ' it comes with that focus change, repeats 60.
        ChangePreset(60, False)
    End Sub

    Private Sub PresetT35ShowList_Click(sender As Object, e As EventArgs) Handles PresetT35ShowList.Click
        ChangePreset(60, False)
    End Sub

    Private Sub PresetNumT35_Click(sender As Object, e As EventArgs) Handles PresetNumT35.Click
        ChangePreset(60, False)
    End Sub

    ''' <summary>
    ''' T36 selects preset 61 (36 + 25). From this group on, the handlers pass literals again.
    ''' </summary>
    Private Sub PresetT36NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT36NameL1.Enter
        ' T36 selects 61. The literal stands alone in the call, with no arithmetic on the T number
        ' at run time.
        ChangePreset(61, False)
    End Sub

    Private Sub PresetT36NameL1_Click(sender As Object, e As EventArgs) Handles PresetT36NameL1.Click
        ChangePreset(61, False)
    End Sub

    Private Sub PresetT36NameL2_Click(sender As Object, e As EventArgs) Handles PresetT36NameL2.Click
        ' NameL2 of T36 gives 61 on click. Between T35 and T36 the preset goes from 60 to 61.
        ChangePreset(61, False)
    End Sub

    Private Sub PresetT36Chem_Click(sender As Object, e As EventArgs) Handles PresetT36Chem.Click
        ChangePreset(61, False)
    End Sub

    Private Sub PresetT36ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT36ShowList.Enter
        ' ShowList of T36 selects 61 as soon as it gains focus. That is the same rule each
        ' ShowList Enter handler follows with its own group's number.
        ChangePreset(61, False)
    End Sub

    Private Sub PresetT36ShowList_Click(sender As Object, e As EventArgs) Handles PresetT36ShowList.Click
        ChangePreset(61, False)
    End Sub

    Private Sub PresetNumT36_Click(sender As Object, e As EventArgs) Handles PresetNumT36.Click
        ChangePreset(61, False)
    End Sub

    ''' <summary>
    ''' T37 selects preset 62 (37 + 25).
    ''' </summary>
    Private Sub PresetT37NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT37NameL1.Enter
        ' T37 selects 62, and 62 − 25 = 37 matches the name.
        ChangePreset(62, False)
    End Sub

    Private Sub PresetT37NameL1_Click(sender As Object, e As EventArgs) Handles PresetT37NameL1.Click
        ChangePreset(62, False)
    End Sub

    Private Sub PresetT37NameL2_Click(sender As Object, e As EventArgs) Handles PresetT37NameL2.Click
        ' This click passes 62, so clicking T37 NameL2 right after T36 NameL2 moves the selection
        ' from 61 to 62.
        ChangePreset(62, False)
    End Sub

    Private Sub PresetT37Chem_Click(sender As Object, e As EventArgs) Handles PresetT37Chem.Click
        ChangePreset(62, False)
    End Sub

    Private Sub PresetT37ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT37ShowList.Enter
        ' A tab from T37 NameL1 to T37 ShowList issues 62 twice, once for each Enter, and leaves
        ' 62 selected.
        ChangePreset(62, False)
    End Sub

    Private Sub PresetT37ShowList_Click(sender As Object, e As EventArgs) Handles PresetT37ShowList.Click
        ChangePreset(62, False)
    End Sub

    Private Sub PresetNumT37_Click(sender As Object, e As EventArgs) Handles PresetNumT37.Click
        ChangePreset(62, False)
    End Sub

    ''' <summary>
    ''' T38 selects preset 63 (38 + 25).
    ''' </summary>
    Private Sub PresetT38NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT38NameL1.Enter
        ' T38 selects 63. That is the twentieth group from T19, and 44 + 19 = 63.
        ChangePreset(63, False)
    End Sub

    Private Sub PresetT38NameL1_Click(sender As Object, e As EventArgs) Handles PresetT38NameL1.Click
        ChangePreset(63, False)
    End Sub

    Private Sub PresetT38NameL2_Click(sender As Object, e As EventArgs) Handles PresetT38NameL2.Click
        ChangePreset(63, False)
    End Sub

    Private Sub PresetT38Chem_Click(sender As Object, e As EventArgs) Handles PresetT38Chem.Click
        ' The chemistry field of T38 has only a Click handler. A keyboard move onto it keeps the
        ' previously selected preset, 63 if focus came from inside the group.
        ChangePreset(63, False)
    End Sub

    Private Sub PresetT38ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT38ShowList.Enter
        ' Enter on T38 ShowList selects 63 whichever control held focus before, since the literal
        ' does not depend on where focus came from.
        ChangePreset(63, False)
    End Sub

    Private Sub PresetT38ShowList_Click(sender As Object, e As EventArgs) Handles PresetT38ShowList.Click
        ChangePreset(63, False)
    End Sub

    Private Sub PresetNumT38_Click(sender As Object, e As EventArgs) Handles PresetNumT38.Click
        ChangePreset(63, False)
    End Sub

    ''' <summary>
    ''' T39 selects preset 64 (39 + 25).
    ''' </summary>
    Private Sub PresetT39NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT39NameL1.Enter
        ' T39 selects 64, and 64 − 25 = 39.
        ChangePreset(64, False)
    End Sub

    Private Sub PresetT39NameL1_Click(sender As Object, e As EventArgs) Handles PresetT39NameL1.Click
        ChangePreset(64, False)
    End Sub

    Private Sub PresetT39NameL2_Click(sender As Object, e As EventArgs) Handles PresetT39NameL2.Click
        ' A click on NameL2 of T39 produces ChangePreset(64, False) and nothing else, so one click
        ' gives exactly one call.
        ChangePreset(64, False)
    End Sub

    Private Sub PresetT39Chem_Click(sender As Object, e As EventArgs) Handles PresetT39Chem.Click
        ChangePreset(64, False)
    End Sub

    Private Sub PresetT39ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT39ShowList.Enter
        ' If T39 ShowList is clicked while a T38 control has focus, the calls are 64 from Enter
        ' and then 64 from Click.
        ChangePreset(64, False)
    End Sub

    Private Sub PresetT39ShowList_Click(sender As Object, e As EventArgs) Handles PresetT39ShowList.Click
        ChangePreset(64, False)
    End Sub

    Private Sub PresetNumT39_Click(sender As Object, e As EventArgs) Handles PresetNumT39.Click
        ChangePreset(64, False)
    End Sub

    ''' <summary>
    ''' T40 selects preset 65 (40 + 25).
    ''' </summary>
    Private Sub PresetT40NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT40NameL1.Enter
        ' T40 selects 65. Counting from T19, this is group 22, and 44 + 21 = 65.
        ChangePreset(65, False)
    End Sub

    Private Sub PresetT40NameL1_Click(sender As Object, e As EventArgs) Handles PresetT40NameL1.Click
        ChangePreset(65, False)
    End Sub

    Private Sub PresetT40NameL2_Click(sender As Object, e As EventArgs) Handles PresetT40NameL2.Click
        ' The T40 NameL2 click and the PresetNumT40 click both pass 65. The group's seven entry
        ' points stay in step only while these literals are equal.
        ChangePreset(65, False)
    End Sub

    Private Sub PresetT40Chem_Click(sender As Object, e As EventArgs) Handles PresetT40Chem.Click
        ChangePreset(65, False)
    End Sub

    Private Sub PresetT40ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT40ShowList.Enter
        ' Focus arriving on the T40 list selects 65, matching the NameL1 Enter handler of the same
        ' group.
        ChangePreset(65, False)
    End Sub

    Private Sub PresetT40ShowList_Click(sender As Object, e As EventArgs) Handles PresetT40ShowList.Click
        ChangePreset(65, False)
    End Sub

    Private Sub PresetNumT40_Click(sender As Object, e As EventArgs) Handles PresetNumT40.Click
        ChangePreset(65, False)
    End Sub

    ''' <summary>
    ''' T41 selects preset 66 (41 + 25).
    ''' </summary>
    Private Sub PresetT41NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT41NameL1.Enter
        ' T41 selects 66, one above T40's 65.
        ChangePreset(66, False)
    End Sub

    Private Sub PresetT41NameL1_Click(sender As Object, e As EventArgs) Handles PresetT41NameL1.Click
        ChangePreset(66, False)
    End Sub

    Private Sub PresetT41NameL2_Click(sender As Object, e As EventArgs) Handles PresetT41NameL2.Click
        ' T41 NameL2 clicks pass 66, whatever preset was selected before the click.
        ChangePreset(66, False)
    End Sub

    Private Sub PresetT41Chem_Click(sender As Object, e As EventArgs) Handles PresetT41Chem.Click
        ChangePreset(66, False)
    End Sub

    Private Sub PresetT41ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT41ShowList.Enter
        ' A mouse click on T41 ShowList from outside the list yields two calls with 66. A Tab onto
        ' it yields one.
        ChangePreset(66, False)
    End Sub

    Private Sub PresetT41ShowList_Click(sender As Object, e As EventArgs) Handles PresetT41ShowList.Click
        ChangePreset(66, False)
    End Sub

    Private Sub PresetNumT41_Click(sender As Object, e As EventArgs) Handles PresetNumT41.Click
        ChangePreset(66, False)
    End Sub

    ''' <summary>
    ''' T42 selects preset 67 (42 + 25).
    ''' </summary>
    Private Sub PresetT42NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT42NameL1.Enter
        ' T42 selects 67. Group 24 from T19, and 44 + 23 = 67.
        ChangePreset(67, False)
    End Sub

    Private Sub PresetT42NameL1_Click(sender As Object, e As EventArgs) Handles PresetT42NameL1.Click
        ChangePreset(67, False)
    End Sub

    Private Sub PresetT42NameL2_Click(sender As Object, e As EventArgs) Handles PresetT42NameL2.Click
        ' Clicking T42 NameL2 passes 67, the same number that focus on T42 NameL1 passes.
        ChangePreset(67, False)
    End Sub

    Private Sub PresetT42Chem_Click(sender As Object, e As EventArgs) Handles PresetT42Chem.Click
        ChangePreset(67, False)
    End Sub

    Private Sub PresetT42ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT42ShowList.Enter
        ' ShowList of T42 selects 67 on Enter, so a user tabbing into the group from T41 sees 66
        ' change to 67 here.
        ChangePreset(67, False)
    End Sub

    Private Sub PresetT42ShowList_Click(sender As Object, e As EventArgs) Handles PresetT42ShowList.Click
        ChangePreset(67, False)
    End Sub

    Private Sub PresetNumT42_Click(sender As Object, e As EventArgs) Handles PresetNumT42.Click
        ChangePreset(67, False)
    End Sub

    ''' <summary>
    ''' T43 selects preset 68 (43 + 25).
    ''' </summary>
    Private Sub PresetT43NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT43NameL1.Enter
        ' T43 selects 68, and 68 − 25 = 43.
        ChangePreset(68, False)
    End Sub

    Private Sub PresetT43NameL1_Click(sender As Object, e As EventArgs) Handles PresetT43NameL1.Click
        ChangePreset(68, False)
    End Sub

    Private Sub PresetT43NameL2_Click(sender As Object, e As EventArgs) Handles PresetT43NameL2.Click
        ' A click on T43 NameL2 gives a single call with 68.
        ChangePreset(68, False)
    End Sub

    Private Sub PresetT43Chem_Click(sender As Object, e As EventArgs) Handles PresetT43Chem.Click
        ChangePreset(68, False)
    End Sub

    Private Sub PresetT43ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT43ShowList.Enter
        ' Entering the T43 list selects 68. A later click on the list while it still has focus
        ' reaches 68 through the Click handler only.
        ChangePreset(68, False)
    End Sub

    Private Sub PresetT43ShowList_Click(sender As Object, e As EventArgs) Handles PresetT43ShowList.Click
        ChangePreset(68, False)
    End Sub

    Private Sub PresetNumT43_Click(sender As Object, e As EventArgs) Handles PresetNumT43.Click
        ChangePreset(68, False)
    End Sub

    ''' <summary>
    ''' T44 selects preset 69 (44 + 25).
    ''' </summary>
    Private Sub PresetT44NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT44NameL1.Enter
        ' T44 selects 69. Group 26 from T19, and 44 + 25 = 69.
        ChangePreset(69, False)
    End Sub

    Private Sub PresetT44NameL1_Click(sender As Object, e As EventArgs) Handles PresetT44NameL1.Click
        ChangePreset(69, False)
    End Sub

    Private Sub PresetT44NameL2_Click(sender As Object, e As EventArgs) Handles PresetT44NameL2.Click
        ' T44 NameL2 selects 69 only by click, like every NameL2 in this file.
        ChangePreset(69, False)
    End Sub

    Private Sub PresetT44Chem_Click(sender As Object, e As EventArgs) Handles PresetT44Chem.Click
        ChangePreset(69, False)
    End Sub

    Private Sub PresetT44ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT44ShowList.Enter
        ' Focus on T44 ShowList passes 69, whether it comes from T43 or T45, since the handler
        ' sends a fixed number.
        ChangePreset(69, False)
    End Sub

    Private Sub PresetT44ShowList_Click(sender As Object, e As EventArgs) Handles PresetT44ShowList.Click
        ChangePreset(69, False)
    End Sub

    Private Sub PresetNumT44_Click(sender As Object, e As EventArgs) Handles PresetNumT44.Click
        ChangePreset(69, False)
    End Sub

    ''' <summary>
    ''' T45 selects preset 70 (45 + 25).
    ''' </summary>
    Private Sub PresetT45NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT45NameL1.Enter
        ' T45 selects 70, and 70 − 25 = 45.
        ChangePreset(70, False)
    End Sub

    Private Sub PresetT45NameL1_Click(sender As Object, e As EventArgs) Handles PresetT45NameL1.Click
        ChangePreset(70, False)
    End Sub

    Private Sub PresetT45NameL2_Click(sender As Object, e As EventArgs) Handles PresetT45NameL2.Click
        ' A click on T45 NameL2 selects 70. Clicking it again repeats the same call with the same
        ' arguments.
        ChangePreset(70, False)
    End Sub

    Private Sub PresetT45Chem_Click(sender As Object, e As EventArgs) Handles PresetT45Chem.Click
        ChangePreset(70, False)
    End Sub

    Private Sub PresetT45ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT45ShowList.Enter
        ' Entering the T45 list by mouse from another control gives 70 from Enter, then 70 again
        ' from Click.
        ChangePreset(70, False)
    End Sub

    Private Sub PresetT45ShowList_Click(sender As Object, e As EventArgs) Handles PresetT45ShowList.Click
        ChangePreset(70, False)
    End Sub

    Private Sub PresetNumT45_Click(sender As Object, e As EventArgs) Handles PresetNumT45.Click
        ChangePreset(70, False)
    End Sub

    ''' <summary>
    ''' T46 selects preset 71 (46 + 25).
    ''' </summary>
    Private Sub PresetT46NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT46NameL1.Enter
        ' T46 selects 71. Group 28 from T19, and 44 + 27 = 71.
        ChangePreset(71, False)
    End Sub

    Private Sub PresetT46NameL1_Click(sender As Object, e As EventArgs) Handles PresetT46NameL1.Click
        ChangePreset(71, False)
    End Sub

    Private Sub PresetT46NameL2_Click(sender As Object, e As EventArgs) Handles PresetT46NameL2.Click
        ' NameL2 of T46 reaches 71 through this click alone.
        ChangePreset(71, False)
    End Sub

    Private Sub PresetT46Chem_Click(sender As Object, e As EventArgs) Handles PresetT46Chem.Click
        ChangePreset(71, False)
    End Sub

    Private Sub PresetT46ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT46ShowList.Enter
        ' Tabbing into T46 ShowList from T45 moves the selection from 70 to 71 with one call.
        ChangePreset(71, False)
    End Sub

    Private Sub PresetT46ShowList_Click(sender As Object, e As EventArgs) Handles PresetT46ShowList.Click
        ChangePreset(71, False)
    End Sub

    Private Sub PresetNumT46_Click(sender As Object, e As EventArgs) Handles PresetNumT46.Click
        ChangePreset(71, False)
    End Sub

    ''' <summary>
    ''' T47 selects preset 72 (47 + 25).
    ''' </summary>
    Private Sub PresetT47NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT47NameL1.Enter
        ' T47 selects 72, and 72 − 25 = 47.
        ChangePreset(72, False)
    End Sub

    Private Sub PresetT47NameL1_Click(sender As Object, e As EventArgs) Handles PresetT47NameL1.Click
        ChangePreset(72, False)
    End Sub

    Private Sub PresetT47NameL2_Click(sender As Object, e As EventArgs) Handles PresetT47NameL2.Click
        ' A T47 NameL2 click passes 72, like the other six T47 handlers.
        ChangePreset(72, False)
    End Sub

    Private Sub PresetT47Chem_Click(sender As Object, e As EventArgs) Handles PresetT47Chem.Click
        ChangePreset(72, False)
    End Sub

    Private Sub PresetT47ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT47ShowList.Enter
        ' Focus on T47 ShowList selects 72. A further click in the already focused list reaches 72
        ' only through the Click handler.
        ChangePreset(72, False)
    End Sub

    Private Sub PresetT47ShowList_Click(sender As Object, e As EventArgs) Handles PresetT47ShowList.Click
        ChangePreset(72, False)
    End Sub

    Private Sub PresetNumT47_Click(sender As Object, e As EventArgs) Handles PresetNumT47.Click
        ChangePreset(72, False)
    End Sub

    ''' <summary>
    ''' T48 selects preset 73 (48 + 25).
    ''' </summary>
    Private Sub PresetT48NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT48NameL1.Enter
        ' T48 selects 73. Group 30 from T19, and 44 + 29 = 73.
        ChangePreset(73, False)
    End Sub

    Private Sub PresetT48NameL1_Click(sender As Object, e As EventArgs) Handles PresetT48NameL1.Click
        ChangePreset(73, False)
    End Sub

    Private Sub PresetT48NameL2_Click(sender As Object, e As EventArgs) Handles PresetT48NameL2.Click
        ' The T48 NameL2 click passes 73, so it agrees with focus on T48 NameL1 or T48 ShowList.
        ChangePreset(73, False)
    End Sub

    Private Sub PresetT48Chem_Click(sender As Object, e As EventArgs) Handles PresetT48Chem.Click
        ChangePreset(73, False)
    End Sub

    Private Sub PresetT48ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT48ShowList.Enter
        ' Entering the T48 list selects 73, and a mouse click that gave it focus adds a second 73
        ' from Click.
        ChangePreset(73, False)
    End Sub

    Private Sub PresetT48ShowList_Click(sender As Object, e As EventArgs) Handles PresetT48ShowList.Click
        ChangePreset(73, False)
    End Sub

    Private Sub PresetNumT48_Click(sender As Object, e As EventArgs) Handles PresetNumT48.Click
        ChangePreset(73, False)
    End Sub

    ''' <summary>
    ''' T49 selects preset 74 (49 + 25).
    ''' </summary>
    Private Sub PresetT49NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT49NameL1.Enter
        ' T49 selects 74, and 74 − 25 = 49.
        ChangePreset(74, False)
    End Sub

    Private Sub PresetT49NameL1_Click(sender As Object, e As EventArgs) Handles PresetT49NameL1.Click
        ChangePreset(74, False)
    End Sub

    Private Sub PresetT49NameL2_Click(sender As Object, e As EventArgs) Handles PresetT49NameL2.Click
        ' A click on T49 NameL2 gives one call with 74.
        ChangePreset(74, False)
    End Sub

    Private Sub PresetT49Chem_Click(sender As Object, e As EventArgs) Handles PresetT49Chem.Click
        ChangePreset(74, False)
    End Sub

    Private Sub PresetT49ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT49ShowList.Enter
        ' Tabbing from T49 NameL1 to T49 ShowList calls 74 twice and leaves 74 selected.
        ChangePreset(74, False)
    End Sub

    Private Sub PresetT49ShowList_Click(sender As Object, e As EventArgs) Handles PresetT49ShowList.Click
        ChangePreset(74, False)
    End Sub

    Private Sub PresetNumT49_Click(sender As Object, e As EventArgs) Handles PresetNumT49.Click
        ChangePreset(74, False)
    End Sub

    ''' <summary>
    ''' T50 selects preset 75 (50 + 25), the highest number passed to ChangePreset here.
    ''' </summary>
    Private Sub PresetT50NameL1_Enter(sender As Object, e As EventArgs) Handles PresetT50NameL1.Enter
        ' T50 is the thirty-second group from T19, and 44 + 31 = 75 confirms the literal.
        ChangePreset(75, False)
    End Sub

    ''' <summary>
    ''' Each handler passes False as the second argument, so all of these fields select their preset
    ''' the same way.
    ''' </summary>
    Private Sub PresetT50NameL1_Click(sender As Object, e As EventArgs) Handles PresetT50NameL1.Click
        ChangePreset(75, False)
    End Sub

    Private Sub PresetT50NameL2_Click(sender As Object, e As EventArgs) Handles PresetT50NameL2.Click
        ' NameL2 of T50 selects 75 on click only. Tabbing onto it leaves the last preset in place,
        ' for example 75 if focus came from T50 NameL1.
        ChangePreset(75, False)
    End Sub

    Private Sub PresetT50Chem_Click(sender As Object, e As EventArgs) Handles PresetT50Chem.Click
        ' A click on the T50 chemistry field passes 75, the same value as the other six T50
        ' handlers.
        ChangePreset(75, False)
    End Sub

    Private Sub PresetT50ShowList_Enter(sender As Object, e As EventArgs) Handles PresetT50ShowList.Enter
        ' Focus arriving on T50 ShowList, by keyboard or mouse, selects 75 here. Arriving from a
        ' T49 control moves the selection up from 74.
        ChangePreset(75, False)
    End Sub

    ''' <summary>
    ''' As with the other list views, focus and click can both fire here, so ChangePreset(75, False)
    ''' may run twice in a row.
    ''' </summary>
    Private Sub PresetT50ShowList_Click(sender As Object, e As EventArgs) Handles PresetT50ShowList.Click
        ChangePreset(75, False)
    End Sub

    ''' <summary>
    ''' Adding another preset group means wiring new handlers with the next number, 76, in the same
    ''' Enter and Click pattern.
    ''' </summary>
    Private Sub PresetNumT50_Click(sender As Object, e As EventArgs) Handles PresetNumT50.Click
        ChangePreset(75, False)
    End Sub
End Class
