Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Menu and button handlers "

    ''' <summary>
    ''' File > Exit closes the main window, so MainForm_Closing asks about unsaved data and shuts the
    ''' port and the other windows.
    ''' </summary>
    Private Sub FileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExit.Click
        ' Close raises the form's closing events instead of ending the application outright, so a
        ' closing handler can still cancel and leave the window open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' File > Print prints the graph through the graph window's own print preview.
    ''' </summary>
    Private Sub FilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilePrint.Click
        ' Show comes first so the graph window is loaded and on screen before its print item is
        ' triggered. Print therefore always leaves the graph window open, even when only a
        ' printout was wanted.
        GraphsWin.Show()
        ' PerformClick raises the graph window's own FilePrint Click, so printing from here runs
        ' the same code as that menu item, and any change made there applies here as well.
        GraphsWin.FilePrint.PerformClick()
    End Sub

    ''' <summary>
    ''' View > Graphs shows the graph window, the same way View > Calibration shows its window.
    ''' </summary>
    Private Sub ViewGraphs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewGraphs.Click
        ' Show makes the window visible if it was hidden or never shown. The next two steps deal
        ' with a window that was already open but minimized or behind other windows.
        GraphsWin.Show()
        ' Show alone leaves a minimized window minimized, so the state is set back to Normal
        ' before the window is raised.
        GraphsWin.WindowState = System.Windows.Forms.FormWindowState.Normal
        ' BringToFront raises the graph window above the main window that the menu click came
        ' from.
        GraphsWin.BringToFront()
        GraphsWin.ShowGraphs()
    End Sub

    ''' <summary>
    ''' Help > Update Firmware opens the Firmware tab with the update instructions.
    ''' </summary>
    Private Sub HelpUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpUpdate.Click
        ' SelectTab with a string picks the tab page whose Name is "TabFirmware". Renaming that
        ' page breaks both this handler and the USB driver link handler, which look it up the same
        ' way.
        ChargerTabs.SelectTab("TabFirmware")
        ' ShowFirmwareSteps replaces the whole FirmwareBox text with the numbered update
        ' instructions, so any log shown there before is overwritten.
        ShowFirmwareSteps()
    End Sub

    ''' <summary>
    ''' The cell display options are remembered under the registry keys Form1_Load reads. Show 4
    ''' Decimals toggles; Show Bypass Percent, Show Balance Current and Show Charge Current are one
    ''' choice, so choosing one clears the other two.
    ''' </summary>
    Private Sub Show4Decimals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show4Decimals.Click
        ' The Checked state is flipped here by hand. If the item's CheckOnClick were also set, the
        ' two flips would cancel out and the option would never change.
        Show4Decimals.Checked = Not Show4Decimals.Checked
        ' Boolean.ToString stores the words "True" or "False", so code that reads this key back
        ' must parse those words rather than 0 or 1.
        SaveSetting(RegTitle, "config", "Show 4 Decimals", Show4Decimals.Checked.ToString)
    End Sub

    ''' <summary>
    ''' One handler serves all three menu items. The item that was clicked is found by comparing
    ''' sender with each control by reference, not by its text.
    ''' </summary>
    Private Sub ShowCellDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowBypassPercent.Click, ShowBalanceCurrent.Click, ShowChargeCurrent.Click
        ' Exactly one of the three items ends up checked, because sender matches only the item
        ' clicked. Clicking an item that is already checked leaves it checked rather than clearing
        ' it.
        ShowBypassPercent.Checked = sender Is ShowBypassPercent
        ShowBalanceCurrent.Checked = sender Is ShowBalanceCurrent
        ShowChargeCurrent.Checked = sender Is ShowChargeCurrent
        ' Only two keys are stored, and Bypass Percent has none of its own. Choosing it is
        ' recorded as False for both Balance Current and Charge Current. Example: clicking Show
        ' Charge Current saves "False" here and "True" on the next line.
        SaveSetting(RegTitle, "config", "Show Balance Current", ShowBalanceCurrent.Checked.ToString)
        ' Both keys are written on every click, even when a value did not change, so the stored
        ' pair always matches the menu after any click.
        SaveSetting(RegTitle, "config", "Show Charge Current", ShowChargeCurrent.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Show Log puts the software log (start time, ports opened, firmware chosen) in the firmware box.
    ''' </summary>
    Private Sub ShowLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLog.Click
        ' Assigning Text replaces the box contents in full. The firmware instructions or problem
        ' steps shown there are gone until they are chosen again.
        FirmwareBox.Text = SoftwareLog
    End Sub

    ''' <summary>
    ''' The USB driver link shows the connection troubleshooting steps on the Firmware tab.
    ''' </summary>
    Private Sub USBDriverLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles USBDriverLink.LinkClicked
        ' This is the same lookup of the Firmware tab by its Name as in Help > Update Firmware.
        ChargerTabs.SelectTab("TabFirmware")
        ' ShowProblemSteps writes the five troubleshooting steps and, when FirmLog is not empty,
        ' appends the log of the last update attempt. After a failed update, this link therefore
        ' also shows what happened on the port.
        ShowProblemSteps()
    End Sub

    ''' <summary>
    ''' Like the other label handlers, the Comm Port label only shows help text.
    ''' </summary>
    Private Sub CommLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommLabel.Click
        ' Title appears both in the message and as the caption, so the help text names the product
        ' the same way as the rest of the program.
        MsgBox("Comm Port selects the serial port the " & Title & " is connected to.  Auto searches every port and uses the one that answers.", MsgBoxStyle.Information, Title)
    End Sub

#End Region

#Region " Preset name boxes "

    ''' <summary>
    ''' Same as presets 15-25: the name is saved when the box loses focus.
    ''' </summary>
    Private Sub Preset1NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset1NameL1.Leave
        ' The text is read at the moment focus leaves, so a typed or pasted name is stored once
        ' per visit to the box. The number passed is the preset's own number: 1 for Preset1NameL1.
        SavePresetNameL1(1, Preset1NameL1.Text)
    End Sub

    Private Sub Preset2NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset2NameL1.Leave
        SavePresetNameL1(2, Preset2NameL1.Text)
    End Sub

    Private Sub Preset3NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset3NameL1.Leave
        SavePresetNameL1(3, Preset3NameL1.Text)
    End Sub

    Private Sub Preset4NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset4NameL1.Leave
        SavePresetNameL1(4, Preset4NameL1.Text)
    End Sub

    Private Sub Preset5NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset5NameL1.Leave
        SavePresetNameL1(5, Preset5NameL1.Text)
    End Sub

    Private Sub Preset6NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset6NameL1.Leave
        SavePresetNameL1(6, Preset6NameL1.Text)
    End Sub

    Private Sub Preset7NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset7NameL1.Leave
        SavePresetNameL1(7, Preset7NameL1.Text)
    End Sub

    Private Sub Preset8NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset8NameL1.Leave
        SavePresetNameL1(8, Preset8NameL1.Text)
    End Sub

    Private Sub Preset9NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset9NameL1.Leave
        ' Preset 9 passes 9. For the plain numbered rows, the number sent to SavePresetNameL1
        ' always equals the number in the box name.
        SavePresetNameL1(9, Preset9NameL1.Text)
    End Sub

    Private Sub Preset10NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset10NameL1.Leave
        SavePresetNameL1(10, Preset10NameL1.Text)
    End Sub

    Private Sub Preset11NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset11NameL1.Leave
        SavePresetNameL1(11, Preset11NameL1.Text)
    End Sub

    Private Sub Preset12NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset12NameL1.Leave
        SavePresetNameL1(12, Preset12NameL1.Text)
    End Sub

    Private Sub Preset13NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset13NameL1.Leave
        SavePresetNameL1(13, Preset13NameL1.Text)
    End Sub

    Private Sub Preset14NameL1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Preset14NameL1.Leave
        ' Presets 12 to 14 also have TextChanged handlers below. Their names can be stored while
        ' typing and then again on Leave with the same text.
        SavePresetNameL1(14, Preset14NameL1.Text)
    End Sub

    ''' <summary>
    ''' Same as presets 1-11: the scroll-break marker follows the text, and typed names are saved.
    ''' </summary>
    Private Sub Preset12NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset12NameL1.TextChanged
        ' eventSender is declared as Object, so Text is found by late binding at run time. That
        ' needs Option Strict Off, and it fails at run time if the sender has no Text member. The
        ' lower-case "text" on the next line resolves the same way, because late binding in Visual
        ' Basic ignores case.
        ScrollBreak(eventSender.Text, Preset12Break.ForeColor)
        ' With NameL1KeyPressed False, the change only updates the scroll-break marker and nothing
        ' is saved, so text set while that flag is False is not written back.
        If NameL1KeyPressed = True Then SavePresetNameL1(12, eventSender.text)
    End Sub
    Private Sub Preset13NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset13NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset13Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(13, eventSender.text)
    End Sub
    Private Sub Preset14NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset14NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset14Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(14, eventSender.text)
    End Sub
    ''' <summary>
    ''' Presets 15 onward have no Leave handler in this file. TextChanged with NameL1KeyPressed True
    ''' is the only place here that stores their names.
    ''' </summary>
    Private Sub Preset15NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset15NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset15Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(15, eventSender.text)
    End Sub
    Private Sub Preset16NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset16NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset16Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(16, eventSender.text)
    End Sub
    Private Sub Preset17NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset17NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset17Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(17, eventSender.text)
    End Sub
    Private Sub Preset18NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset18NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset18Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(18, eventSender.text)
    End Sub
    Private Sub Preset19NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset19NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset19Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(19, eventSender.text)
    End Sub
    ''' <summary>
    ''' Preset20 passes 20 and hands over Preset20Break's colour. Each row pairs its name box with
    ''' the Break label of the same number, so a copied handler needs all three numbers changed
    ''' together.
    ''' </summary>
    Private Sub Preset20NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset20NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset20Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(20, eventSender.text)
    End Sub
    Private Sub Preset21NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset21NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset21Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(21, eventSender.text)
    End Sub
    Private Sub Preset22NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset22NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset22Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(22, eventSender.text)
    End Sub
    Private Sub Preset23NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset23NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset23Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(23, eventSender.text)
    End Sub
    Private Sub Preset24NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset24NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset24Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(24, eventSender.text)
    End Sub
    Private Sub Preset25NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Preset25NameL1.TextChanged
        ScrollBreak(eventSender.Text, Preset25Break.ForeColor)
        ' Preset 25 is the last plain row. Table numbers from 26 upward belong to the T rows that
        ' follow.
        If NameL1KeyPressed = True Then SavePresetNameL1(25, eventSender.text)
    End Sub

    ''' <summary>
    ''' T rows pass table numbers 26 (T1) to 75 (T50).
    ''' </summary>
    Private Sub PresetT1NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT1NameL1.TextChanged
        ' Each T row adds 25 to its own number: T1 passes 25 + 1 = 26. This way the plain and T
        ' presets share one numbering without overlap.
        ScrollBreak(eventSender.Text, PresetT1Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(26, eventSender.text)
    End Sub
    Private Sub PresetT2NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT2NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT2Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(27, eventSender.text)
    End Sub
    Private Sub PresetT3NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT3NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT3Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(28, eventSender.text)
    End Sub
    Private Sub PresetT4NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT4NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT4Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(29, eventSender.text)
    End Sub
    Private Sub PresetT5NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT5NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT5Break.ForeColor)
        ' T5 passes 25 + 5 = 30.
        If NameL1KeyPressed = True Then SavePresetNameL1(30, eventSender.text)
    End Sub
    Private Sub PresetT6NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT6NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT6Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(31, eventSender.text)
    End Sub
    Private Sub PresetT7NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT7NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT7Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(32, eventSender.text)
    End Sub
    Private Sub PresetT8NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT8NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT8Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(33, eventSender.text)
    End Sub
    Private Sub PresetT9NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT9NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT9Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(34, eventSender.text)
    End Sub
    Private Sub PresetT10NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT10NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT10Break.ForeColor)
        ' T10 passes 25 + 10 = 35. A slip of one here would save the name over T9's or T11's
        ' entry.
        If NameL1KeyPressed = True Then SavePresetNameL1(35, eventSender.text)
    End Sub
    Private Sub PresetT11NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT11NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT11Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(36, eventSender.text)
    End Sub
    Private Sub PresetT12NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT12NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT12Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(37, eventSender.text)
    End Sub
    Private Sub PresetT13NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT13NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT13Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(38, eventSender.text)
    End Sub
    Private Sub PresetT14NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT14NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT14Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(39, eventSender.text)
    End Sub
    Private Sub PresetT15NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT15NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT15Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(40, eventSender.text)
    End Sub
    Private Sub PresetT16NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT16NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT16Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(41, eventSender.text)
    End Sub
    Private Sub PresetT17NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT17NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT17Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(42, eventSender.text)
    End Sub
    Private Sub PresetT18NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT18NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT18Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(43, eventSender.text)
    End Sub
    Private Sub PresetT19NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT19NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT19Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(44, eventSender.text)
    End Sub
    Private Sub PresetT20NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT20NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT20Break.ForeColor)
        ' T20 passes 25 + 20 = 45, and it takes its colour from PresetT20Break, the label with the
        ' same T number.
        If NameL1KeyPressed = True Then SavePresetNameL1(45, eventSender.text)
    End Sub
    Private Sub PresetT21NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT21NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT21Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(46, eventSender.text)
    End Sub
    Private Sub PresetT22NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT22NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT22Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(47, eventSender.text)
    End Sub
    Private Sub PresetT23NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT23NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT23Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(48, eventSender.text)
    End Sub
    Private Sub PresetT24NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT24NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT24Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(49, eventSender.text)
    End Sub
    Private Sub PresetT25NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT25NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT25Break.ForeColor)
        ' T25 passes 25 + 25 = 50, halfway through the T range of 26 to 75.
        If NameL1KeyPressed = True Then SavePresetNameL1(50, eventSender.text)
    End Sub
    Private Sub PresetT26NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT26NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT26Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(51, eventSender.text)
    End Sub
    Private Sub PresetT27NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT27NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT27Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(52, eventSender.text)
    End Sub
    Private Sub PresetT28NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT28NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT28Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(53, eventSender.text)
    End Sub
    Private Sub PresetT29NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT29NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT29Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(54, eventSender.text)
    End Sub
    Private Sub PresetT30NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT30NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT30Break.ForeColor)
        ' T30 passes 25 + 30 = 55.
        If NameL1KeyPressed = True Then SavePresetNameL1(55, eventSender.text)
    End Sub
    Private Sub PresetT31NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT31NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT31Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(56, eventSender.text)
    End Sub
    Private Sub PresetT32NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT32NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT32Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(57, eventSender.text)
    End Sub
    Private Sub PresetT33NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT33NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT33Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(58, eventSender.text)
    End Sub
    Private Sub PresetT34NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT34NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT34Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(59, eventSender.text)
    End Sub
    Private Sub PresetT35NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT35NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT35Break.ForeColor)
        ' T35 passes 25 + 35 = 60.
        If NameL1KeyPressed = True Then SavePresetNameL1(60, eventSender.text)
    End Sub
    Private Sub PresetT36NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT36NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT36Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(61, eventSender.text)
    End Sub
    Private Sub PresetT37NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT37NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT37Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(62, eventSender.text)
    End Sub
    Private Sub PresetT38NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT38NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT38Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(63, eventSender.text)
    End Sub
    Private Sub PresetT39NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT39NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT39Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(64, eventSender.text)
    End Sub
    Private Sub PresetT40NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT40NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT40Break.ForeColor)
        ' T40 passes 25 + 40 = 65.
        If NameL1KeyPressed = True Then SavePresetNameL1(65, eventSender.text)
    End Sub
    Private Sub PresetT41NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT41NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT41Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(66, eventSender.text)
    End Sub
    Private Sub PresetT42NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT42NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT42Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(67, eventSender.text)
    End Sub
    Private Sub PresetT43NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT43NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT43Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(68, eventSender.text)
    End Sub
    Private Sub PresetT44NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT44NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT44Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(69, eventSender.text)
    End Sub
    Private Sub PresetT45NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT45NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT45Break.ForeColor)
        ' T45 passes 25 + 45 = 70.
        If NameL1KeyPressed = True Then SavePresetNameL1(70, eventSender.text)
    End Sub
    Private Sub PresetT46NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT46NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT46Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(71, eventSender.text)
    End Sub
    Private Sub PresetT47NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT47NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT47Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(72, eventSender.text)
    End Sub
    Private Sub PresetT48NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT48NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT48Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(73, eventSender.text)
    End Sub
    Private Sub PresetT49NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT49NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT49Break.ForeColor)
        If NameL1KeyPressed = True Then SavePresetNameL1(74, eventSender.text)
    End Sub
    Private Sub PresetT50NameL1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PresetT50NameL1.TextChanged
        ScrollBreak(eventSender.Text, PresetT50Break.ForeColor)
        ' T50 passes 25 + 50 = 75, the highest table number any name box in this file sends.
        If NameL1KeyPressed = True Then SavePresetNameL1(75, eventSender.text)
    End Sub

#End Region

End Class
