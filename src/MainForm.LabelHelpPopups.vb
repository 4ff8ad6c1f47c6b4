Imports NordaVo.ChargerFunctions
Imports NordaVo.Utilities
Imports NordaVo.IO
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is read as the start time in milliseconds and subtracted from TickCount after the loop.
    ''' It must be set before the timed work begins. Any time between setting it and the loop counts
    ''' toward the result and lowers the reported speed.
    ''' </summary>
    Dim LogmS As Integer
    ''' <summary>
    ''' Its whole content replaces the firmware box text when the result is shown, so the box shows
    ''' exactly what the log holds at that moment.
    ''' </summary>
    Dim FirmLog As String

    ''' <summary>
    ''' The loops run on the UI thread, so the form neither repaints nor takes input until the click
    ''' handler returns.
    ''' </summary>
    Private Sub FLOPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLOPS.Click
        ' flop only counts the ten outer passes, well inside the Short range of up to 32,767. Its
        ' value is never read inside the loop body, so it sets only the repeat count.
        Dim flop As Short
        ' i, j and k are Single on purpose, so that both the division and the loop counter are
        ' single-precision work.
        Dim i, j, k As Single

        ' LogmS is read after the loop as the start time, and no line in this handler assigns it.
        ' The measured span therefore begins wherever LogmS was last set before the loop runs.
        StartLog("Floating Point Operations per Second")

        ' The wait cursor stays set until the display step at the end of this handler puts back
        ' the default cursor.
        Cursor = Cursors.WaitCursor

        WriteLog("Starting 100 million FLOPS")

        ' i serves two roles: here it is the divisor inside the loop, and after the loop it holds
        ' the elapsed seconds. Any nonzero value keeps the division finite. The value chosen does
        ' not feed into the speed formula, which reads i only after it has been overwritten.
        i = 12342342
        ' The outer loop repeats the 5,000,000-pass inner loop ten times, so total work grows with
        ' both bounds. Raising this outer bound, not the inner one, lengthens the run without
        ' crossing the Single counting limit described below.
        For flop = 1 To 10
            ' The counter is a Single, so every pass also does a floating-point add and compare.
            ' Single counts whole numbers exactly only up to 16,777,216. A bound above that would
            ' never be reached, because j + 1 rounds back to j and the loop would not end.
            For j = 1 To 5000000
                ' Both operands are Single here, so VB's / operator does a single-precision
                ' division. i must not be zero; a Single 1 / 0 gives infinity without raising an
                ' error.
                k = 1 / i
            Next j
        Next flop
        ' This line must stay after the loop, because the loop reads i as its divisor. TickCount
        ' is in milliseconds, so an elapsed 3,250 ms gives i = 3.25 seconds. TickCount is a signed
        ' count that wraps, so a wrap during the run would make i negative.
        i = (My.Computer.Clock.TickCount - LogmS) / 1000

        ' This entry is written only after i holds the elapsed time, so the cost of logging it
        ' stays out of the measured span.
        WriteLog("Finished 100 million FLOPS")

        ' An empty entry placed between the run messages and the speed line, so the result stands
        ' apart when the log is shown.
        WriteLog("")
        ' The count is fixed at 100,000,000 no matter how many passes the loops make. With i =
        ' 3.25 s, 100,000,000 / 3.25 / 1,000,000 ≈ 30.77, and the "0" format rounds that to "31".
        ' If i is 0, the Single division gives infinity instead of raising an error.
        WriteLog("Overall Speed is " & Format(CSng(10000000 * 10) / i / 1000000, "0") & " Million flops per second.")

        'display log
        FirmwareBox.Text = FirmLog
        ' SelectTab looks the page up by its Name, so this string must match the Name of the
        ' TabFirmware page. Renaming that page without changing this string makes the call fail.
        ChargerTabs.SelectTab("TabFirmware")
        ' Restoring the cursor is the final step and is not inside any Try/Finally. If an earlier
        ' line throws, this line is skipped and the wait cursor stays on the form.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each label handler only shows fixed help text. The Handles clause needs a WithEvents control
    ''' with exactly this label name, so renaming a label means updating its handler too.
    ''' </summary>
    Private Sub MaxAutoRenrafenRateLabel_Click(sender As System.Object, e As System.EventArgs) Handles MaxAutoRenrafenRateLabel.Click
        ' MsgBox is modal: the click handler does not return until the user closes the box, and
        ' the MsgBoxResult it returns is not kept. MsgBoxStyle.Information gives the information
        ' icon with only an OK button. Title becomes the caption here and in every handler below.
        MsgBox("Max Auto Charge Rate limits the choices for auto charge current.  The limit should be lower for lower C rated lithium batteries.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub MaxAmpsLabel_Click(sender As System.Object, e As System.EventArgs) Handles MaxAmpsLabel.Click
        ' Title is spliced into the text twice by concatenation and also used as the caption. It
        ' is read on each click, so a change to its value shows in the next box opened. The 1 amp
        ' and 5mA figures are wording only; nothing here reads or enforces the setting.
        MsgBox("Max Charge Amps limits the choices for charge current.  Auto current and manual current are both limited with this setting.  The " & Title & " will still have a maximum hardware limit that can't be exceeded even if this limit is set higher.  Max Amps will also set the current increment rate on the LCD display when editing current on the " & Title & ".  Setting less than 1 amp will let current increment at 5mA for very small packs.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub NiCdDetectionLabel_Click(sender As System.Object, e As System.EventArgs) Handles NiCdDetectionLabel.Click
        ' The text names the NiCd peak setting and NiCd peak delay from the charge section.
        ' Renaming those settings on the form means editing this string to match.
        MsgBox("NiCd Detection is used as a safety precaution to identify any NiCds connected to a lithium charge preset that peak.  Since lithium packs can't peak, NiCd detection will shut down a lithium charge that peaks.  The peak settings are the NiCd peak setting in the charge section.  The NiCd peak delay is also used.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ErrorAmpsChangeLabel_Click(sender As System.Object, e As System.EventArgs) Handles ErrorAmpsChangeLabel.Click
        ' This message is one literal with nothing built at run time, unlike the handlers that
        ' splice Title into their text.
        MsgBox("NiCd/NiMH charging requires constant current.  If the current changes while charging, the pack will false peak.  Set this setting to yes to show an error if the current changes from over temperature limit or power supply limiting.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub DschTimeOutLabel_Click(sender As System.Object, e As System.EventArgs) Handles DschTimeOutLabel.Click
        ' No setting value is read here, so the box never shows the timeout currently entered; it
        ' only explains the option.
        MsgBox("Discharge Timeout limits the amount of time for a pack discharge.  If the time is exceeded, the discharge will stop on an error.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub RenrafenTimeOutLabel_Click(sender As System.Object, e As System.EventArgs) Handles RenrafenTimeOutLabel.Click
        ' The message contains no Title inside it, so the text reads the same whatever Title
        ' holds; only the caption changes.
        MsgBox("Charge Timeout limits the amount of time for a pack to charge.  This is an important safety feature.  Fast charging presets with high currents should have short discharge timeout settings.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CellOverVoltageLabel_Click(sender As System.Object, e As System.EventArgs) Handles CellOverVoltageLabel.Click
        ' The 4.30V and 4.25V figures are part of the literal and are not read from any setting.
        ' Changing a recommended value elsewhere leaves this text unchanged.
        MsgBox("Cell Over Voltage will shut down the " & Title & " if any cell is higher than this setting.  Lithium is damaged above 4.30V, so this setting should typically be 4.25V for lithium.  NiCd and Pb should also use this setting as a last resort safety feature.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub SafetyRenrafenAmpsLabel_Click(sender As System.Object, e As System.EventArgs) Handles SafetyRenrafenAmpsLabel.Click
        ' The Safety Charge Amps, Stop, Differential and Max Voltage texts cite each other's
        ' setting names. Renaming one of those settings needs matching edits in all four messages.
        MsgBox("Safety Charge Amps sets the current when 2 cells are different by more than the Safety Charge Differential amount.  This allows packs with bad cells or very bad imbalance to be treated gently with a lower current charge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub SafetyRenrafenStopLabel_Click(sender As System.Object, e As System.EventArgs) Handles SafetyRenrafenStopLabel.Click
        ' Title appears once inside the message and again as the caption. The reduce-current
        ' alternative this text mentions is the behaviour described in the Safety Charge Amps
        ' message.
        MsgBox("Safety Charge Stop tells the " & Title & " to stop charging if the cell spread in the pack is too high.  The other option is to reduce current to the safety charge current setting.  However, the charge will take longer to finish at the reduced current.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub SafetyRenrafenDiffLabel_Click(sender As System.Object, e As System.EventArgs) Handles SafetyRenrafenDiffLabel.Click
        ' This wording ties the differential limit to the safety charge current, so this message
        ' and the Safety Charge Amps one have to stay consistent with each other.
        MsgBox("Safety Charge Differential sets the voltage limit between the maximum and minimum cells in the pack.  If this limit is exceeded, the pack will reduce current to the safety charge current limit.  This setting is useful for diagnosing weak or very unbalanced packs.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub SafetyRenrafenMaxLabel_Click(sender As System.Object, e As System.EventArgs) Handles SafetyRenrafenMaxLabel.Click
        ' The 3.85V and 50% figures are literal text. MsgBox wraps long prompts itself, which is
        ' why no line breaks are inserted into this long string.
        MsgBox("Safety Charge Max Voltage sets the threshold to start looking for the safety charge differential.  It is normal for cells to be very unbalanced at the end of a charge because of different cell capacities.  The Max Voltage settings allows discharged packs to ignore safety charge until a single cell reaches this setting voltage.  Typically, this setting should be set to the voltage for 50% pack capacity, or 3.85V for most lithium packs.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub RenrafenOffsetLabel_Click(sender As System.Object, e As System.EventArgs) Handles RenrafenOffsetLabel.Click
        ' The message points to the fuel wizard as the source of this value; the handler itself
        ' computes nothing.
        MsgBox("Charge Offset Voltage adjusts the fuel table for the internal resistance of the cell.  This value is calculated in the fuel wizard.", MsgBoxStyle.Information, Title)
    End Sub

    ''' <summary>
    ''' The eleven fuel table label handlers show identical text. A wording change has to be made in
    ''' every one of them, or the labels will disagree.
    ''' </summary>
    Private Sub FuelTable100Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable100Label.Click
        ' The percentage in the handler name, here 100, is not part of the message. The box
        ' therefore gives no hint which table point was clicked.
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable90Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable90Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable80Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable80Label.Click
        ' Title sits between two literals whose trailing and leading spaces keep the words apart.
        ' Dropping either space would run the device name into the neighbouring word.
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable70Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable70Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable60Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable60Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable50Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable50Label.Click
        ' The text sends the user to the File menu to import fuel data. That path is described
        ' only in words and is not opened from here.
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable40Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable40Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable30Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable30Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable20Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable20Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable10Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable10Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FuelTable0Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelTable0Label.Click
        MsgBox("Fuel Table Voltage define points on the discharge curve of a lithium cell at 1C discharge.  The " & Title & " calculates fuel based on these settings.  It is better to gather this data from a manual 1C cycle graph rather than editing them directly.  Use the File menu to import fuel from a manual 1C cycle graph of a pack with cells from the manufacturer that the presets will be designed for.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub MaxAutoAmpsLabel_Click(sender As System.Object, e As System.EventArgs) Handles MaxAutoAmpsLabel.Click
        ' This is among the longest prompts; MsgBox accepts roughly 1,024 characters, so adding
        ' much more text risks truncation. The text contains a typographic apostrophe, so the
        ' source file must be saved in an encoding that keeps that character.
        MsgBox("Max Auto Amps limits the current that auto amps can reach.  This is meant to compensate for fuel tables that aren’t matches to a particular cell manufacture.  If a custom fuel table is generated for a specific cell, this value can be increased, because the fuel will remain accurate for the entire charge.  If the fuel table isn't matched to the brand cell exactly, auto amp current tends to start out low and increase to a high value at the end of the charge.  Limiting the current prevents that.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub StartAutoAmpsLabel_Click(sender As System.Object, e As System.EventArgs) Handles StartAutoAmpsLabel.Click
        ' The 1 amp and 3 minute figures are descriptive only. This handler neither reads nor sets
        ' the starting current.
        MsgBox("Starting Auto Amps sets the initial charge current for the Auto Current mode.  This value is typically 1 amp, but it can be adjusted up or down depending on the pack size.  This value is used for the first 3 min of an auto current charge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub AutoAmpsModeLabel_Click(sender As System.Object, e As System.EventArgs) Handles AutoAmpsModeLabel.Click
        ' Title appears inside the text, and the message states that only the fuel-based choice
        ' applies. The explanation therefore does not depend on which mode is currently selected.
        MsgBox("Auto Amps Mode sets how auto current is calculated.  Calculation can be fuel based or internal resistance based.  The " & Title & " doesn't have 4 wire internal resistance capability, so auto amps have to be based on the fuel table.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BeepAtLabel_Click(sender As System.Object, e As System.EventArgs) Handles BeepAtLabel.Click
        ' The 3 beeps, 25% and 5% figures are literal text, with no Title spliced in.
        MsgBox("Beep At Percent sets when to beep the speaker 3 times.  This is useful to let the user know when the pack can be pulled in a time critical application.  Lithium takes up to 25% of the charge time to complete the last 5% of charge.  Beeping early can save time at the expense of flying a lower capacity pack.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub UseFuelLabel_Click(sender As System.Object, e As System.EventArgs) Handles UseFuelLabel.Click
        ' Title is named once in this short message. It states what the checkbox means but does
        ' not check whether a fuel table is loaded.
        MsgBox("Use Fuel Table tells the " & Title & " that a valid fuel table is loaded and should be used for fuel calculations.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CustomFuelLabel_Click(sender As System.Object, e As System.EventArgs) Handles CustomFuelLabel.Click
        ' The handler only shows text; it does not change the Custom Fuel option it describes.
        MsgBox("Custom Fuel shows that the fuel table is matched for a particular brand of battery.  Generating a fuel table will automatically check this option.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub PackCapacityLabel_Click(sender As System.Object, e As System.EventArgs) Handles PackCapacityLabel.Click
        ' One of the shortest messages. Like the others, it blocks until closed and returns no
        ' value that the handler uses.
        MsgBox("Enter the Pack Capacity to help improve the fuel calculation.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub DischargeModeLabel_Click(sender As System.Object, e As System.EventArgs) Handles DischargeModeLabel.Click
        ' The 10A 100W and 30A 1000W figures are wording only. The spaces around Title live inside
        ' the literals on either side, so removing them would run words together.
        MsgBox("Internal discharge will burn the energy off as heat (up to 10A 100W).  Regenerative discharge will send the energy back to the lead acid supply battery (up to 30A 1000W).  If Regenerative discharge is enabled, and the lead acid battery is full, " & Title & " will automatically switch to internal discharge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub DischargeProfileLabel_Click(sender As System.Object, e As System.EventArgs) Handles DischargeProfileLabel.Click
        ' Both discharge profiles are described in one fixed string. Nothing here reflects which
        ' profile is currently selected.
        MsgBox("Discharge Profile sets how to discharge the pack.  Constant Current maintains the set current for the entire discharge.  Constant Power maintains constant power for the entire discharge based on the set current and the starting pack voltage.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub DischargeAmpsLabel_Click(sender As System.Object, e As System.EventArgs) Handles DischargeAmpsLabel.Click
        ' The max balance current is named in words only; no current is read or compared here.
        MsgBox("Discharge Amps sets the current to use for discharge.  The " & Title & " can only discharge up to the max balance current.  This setting is useful for discharging very tiny batteries that require lower discharge current settings.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub DischargeVoltsLabel_Click(sender As System.Object, e As System.EventArgs) Handles DischargeVoltsLabel.Click
        ' This text ties the stop voltage to the balance target. The related option is explained
        ' in BalDischargeLabel_Click.
        MsgBox("Discharge Voltage sets when to stop the discharge.  It also sets where to set the balancers for a balanced discharge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CyclesLabel_Click(sender As System.Object, e As System.EventArgs) Handles CyclesLabel.Click
        ' A single short sentence; the cycle count itself is not read.
        MsgBox("Sets the number of charge/discharge cycles.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FastAvgDschLabel_Click(sender As System.Object, e As System.EventArgs) Handles FastAvgDschLabel.Click
        ' Title is spliced in twice. The 1 second and 10 second figures are text only.
        MsgBox("Fast Average Past 1 Minute allows the " & Title & " to have a 1 second response instead of 10 second for the entire discharge.  This reduces the accuracy of the cell voltage readings and really isn't needed on the " & Title & ", because of it's low current discharge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub RequireRenrafenVoltsLabel_Click(sender As System.Object, e As System.EventArgs) Handles RequireRenrafenVoltsLabel.Click
        ' Fixed text describing a guarantee of the charger, not anything this handler checks.
        MsgBox("Require All Cells Reach Charge Voltage ensures that the pack only finishes when all the cells have reach the desired charge voltage.  This setting is useful for fast charges when top off time is reduced, because of other preset parameters.  Setting this option will never result in a partially charged pack.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CVBadPackLabel_Click(sender As System.Object, e As System.EventArgs) Handles CVBadPackLabel.Click
        ' Pairs with CVTimeoutLabel_Click just below, which describes the timeout this flag
        ' depends on.
        MsgBox("Flags the pack as bad when the Constant Voltage portion of the charge times out.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CVTimeoutLabel_Click(sender As System.Object, e As System.EventArgs) Handles CVTimeoutLabel.Click
        ' The 30 min figure appears twice in the literal, so changing the suggested value means
        ' editing both places.
        MsgBox("Sets the maximum time for Constant Voltage portion of the charge.  A typical timeout value is 30 min.  Packs that take longer than 30 min usually have enough damage that they will never balance out correctly.  This timeout does not cause and error.  It just ends the charge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub RequireBalanceDoneLabel_Click(sender As System.Object, e As System.EventArgs) Handles RequireBalanceDoneLabel.Click
        ' The 5 min figure is text only. This and the balance handlers below share no code, so
        ' each message is edited on its own.
        MsgBox("Require Balance Done will keep the pack charging until all the cells are equal.  This makes the pack balance more accurately, however it takes about 5 min longer.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ReduceFallbackLabel_Click(sender As System.Object, e As System.EventArgs) Handles ReduceFallbackLabel.Click
        ' The 50% and 60 min figures appear as text only; no reduced fallback value is calculated
        ' here.
        MsgBox("Some newer NiMH batteries can double peak.  One way to prevent false peaking is to raise the Fallback Voltage.  However, using a larger Fallback can cause the battery to over charge on the second peak.  Use this setting to reduce the Fallback Voltage set point 50% over the period of 1 hour.  This allows a larger Fallback at the start of charge when the battery is false peaking, then the fallback reduces proportionally to 50% at 60 min.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CVTerminationLabel_Click(sender As System.Object, e As System.EventArgs) Handles CVTerminationLabel.Click
        ' C/10, C/20 and C/5 are example ratios in the text. ManualTermLabel_Click below covers
        ' the alternative of setting an exact termination current.
        MsgBox("C/? sets what current to terminate at on Current C/? Termination.  Typically, lithium terminates at C/10.  However, C/20 will put slightly more capacity into a pack, while C/5 will make the pack finish charge quick (with slightly less capacity.)", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ManualTermLabel_Click(sender As System.Object, e As System.EventArgs) Handles ManualTermLabel.Click
        MsgBox("Manual Termination allows a precise termination current to be set.  When the current drops to the set value, the charge will stop.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FallbackVoltsLabel_Click(sender As System.Object, e As System.EventArgs) Handles FallbackVoltsLabel.Click
        ' The typographic apostrophe in this literal has to survive the source file's encoding, or
        ' the box shows a different glyph.
        MsgBox("Fallback Voltage sets the amount of voltage (per cell) that voltage fallback termination uses to stop the charge.  NiMH batteries need to be set lower than NiCd’s.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub PeakDetSkipMinLabel_Click(sender As System.Object, e As System.EventArgs) Handles PeakDetSkipMinLabel.Click
        ' Fixed text with no Title; the skip time is not read here.
        MsgBox("Pack Detect Skip Minutes prevents NiMH batteries from false peaking.  Peak detection is ignored for the time specified here.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub TermModeLabel_Click(sender As System.Object, e As System.EventArgs) Handles TermModeLabel.Click
        ' All three termination modes are described in one message. CVTerminationLabel_Click and
        ' FallbackVoltsLabel_Click give the detail for the C/? ratio and the fallback voltage.
        MsgBox("Termination Mode sets what method is used to terminate a charge.  Current C/? is a standard lithium type termination that stops the charge when current is below a ratio set by the charge current.  Typically, termination should by 1/10C.  Fallback termination is used for NiCd and NiMH.  It terminates when the pack peaks and begins to reduce voltage.  The last type of termination is when the cell voltage reaches the charge voltage set point.  This termination is the quickest, because it stops the charge rather than tops off the pack.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalAmpsLimitLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalAmpsLimitLabel.Click
        ' The 500mAh and 250mA figures are text. The 500mAh threshold appears again in
        ' BalanceCSETLabel_Click, so the two messages should stay in step.
        MsgBox("Balance Amps Limit sets the maximum balance current.  This is useful for very small packs or packs that react too quickly and oscillate in balance.  Packs larger than 500mAh should leave this setting at 250mA.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalanceCSETLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalanceCSETLabel.Click
        ' The division this text describes is not performed here; the handler only shows the
        ' words.
        MsgBox("Balance Current set to C/? sets an automatic balance current limit to the Set Charge Current divided by this setting.  This allows a preset to handle very small batteries and large batteries without balance oscillation.  If a preset isn't used for batteries less than 500mAh, this setting should be disabled.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalDeadBandLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalDeadBandLabel.Click
        ' Title is spliced into the last sentence; the 10mV and 2mV figures are literal.
        MsgBox("Balance Dead Band sets how tightly the balancers try to balance the cells.  A tighter dead band will take longer on worn packs.  Most competitors use a 10mV dead band, but the " & Title & " will work well at 2mV dead band.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalChargeLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalChargeLabel.Click
        MsgBox("Balance the Entire Charge allows the balancers to balance the cells before they reach the charge voltage set point.  This saves time, because the pack will be balanced before it reaches the top off and reduces charge current.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalDischargeLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalDischargeLabel.Click
        MsgBox("Balance Discharge allows the balancers to balance the cells as they discharge.  This is useful when packs have damaged cells.  It allows all the cells to fully discharge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalSetPointLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalSetPointLabel.Click
        ' Suggests half of the balance dead band, which is described in BalDeadBandLabel_Click.
        ' The two texts refer to each other's setting by name.
        MsgBox("Balance Set Point is added to the charge set point.  This allows the balancers to prevent cells from going over the charge set point before the other cells catch up.  The result is that the charge time is greatly reduced.  Typical values are negative below the charge set point.  Try using 1/2 of the balance dead band.  A123 packs will need lower values, because they rise very fast after they are full.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalanceStartVoltsLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalanceStartVoltsLabel.Click
        ' The 3.7V and 10% figures are text only and do not track any setting.
        MsgBox("Balance Start Volts sets where to start balancing the cells for the entire charge.  Packs that are discharged very low will be very out of balance, but really don't need low voltage restore because of cell capacity variations.  A typical value is around 3.7V (10% capacity).", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalanceSpeed16xLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalanceSpeed16xLabel.Click
        ' The 10mV dead band mentioned here is the same figure cited in BalDeadBandLabel_Click;
        ' both are plain literals.
        MsgBox("Balance Speed 16X Faster makes the balancers react quicker to voltage changes.  This is required for A123 packs.  The balance dead band should be increased to at least 10mV, because the accuracy is reduced when the balance is speed up 16x.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub BalanceModeLabel_Click(sender As System.Object, e As System.EventArgs) Handles BalanceModeLabel.Click
        ' Refers to the Balance Current Limit and dead band settings by name, so renaming them on
        ' the form means editing this literal.
        MsgBox("Balance Modes allows emulation of competitors chargers which don't have 32step proportional balance.  Digital ON/OFF simply turns the balancers on and off based on the Balance Current Limit.  The setting is for experimenting only.  The balance dead band will have to be increased when proportional balance is not used.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub RequireNodesLabel_Click(sender As System.Object, e As System.EventArgs) Handles RequireNodesLabel.Click
        ' Title is spliced in twice inside the message, as well as being used as the caption.
        MsgBox("Require Nodes tells the " & Title & " if the pack requires nodes to charge.  If require nodes is set, the " & Title & " will verify that every cell has a node connected and that all the nodes add up.  Balance is only possible when the nodes are connected and this setting is checked.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub StoreRenrafenDschLabel_Click(sender As System.Object, e As System.EventArgs) Handles StoreRenrafenDschLabel.Click
        ' The 3.85V figure matches the one in SafetyRenrafenMaxLabel_Click; both are plain text.
        MsgBox("This lets the " & Title & " automatically choose to charge or discharge a pack if the cell voltage is above or below the Charge Set Point voltage.  Only check this box for Lithium Storage modes which charge to around 3.85V.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CCCVDschLabel_Click(sender As System.Object, e As System.EventArgs) Handles CCCVDschLabel.Click
        ' Names C/10 as the end point, the same ratio cited in the termination help; no current is
        ' read.
        MsgBox("Constant Current Constant Voltage discharge allows a precise cutoff voltage at the end of the discharge.  The discharge set current is maintained until a cell reaches the discharge cutoff voltage.  Then the current is reduced until C/10 is reached.  This feature is useful for storage mode.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub EndDischargeLabel_Click(sender As System.Object, e As System.EventArgs) Handles EndDischargeLabel.Click
        MsgBox("End cycling with a charge or discharge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub CoolDownLabel_Click(sender As System.Object, e As System.EventArgs) Handles CoolDownLabel.Click
        MsgBox("Sets the amount of time for the pack to cool down between charges and discharges.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub VGain2PLabel_Click(sender As System.Object, e As System.EventArgs) Handles VGain2PLabel.Click
        ' Title appears twice in the text and again as the caption.
        MsgBox("Voltage Gain 2nd Pole sets how fast the " & Title & " reacts to voltage changes.  This allows the " & Title & " to reduce current before a cell reaches charge voltage set point.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FastAvgRenrafenLabel_Click(sender As System.Object, e As System.EventArgs) Handles FastAvgRenrafenLabel.Click
        ' Advises raising the balance dead band, which ties this text to BalDeadBandLabel_Click.
        MsgBox("Fast Average Past 1 Min allows the " & Title & " to respond quicker to voltage changes for the entire charge.  This can prevent voltage overshoot on small A123 packs, however it reduces cell accuracy.  Make sure to increase the balance dead band if balance oscillation results.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ColdWeatherTempLabel_Click(sender As System.Object, e As System.EventArgs) Handles ColdWeatherTempLabel.Click
        MsgBox("Cold Weather Temp sets where the " & Title & " reduces the charge voltage set point.  The temperature is measured in the " & Title & ".", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub ColdWeatherVoltsLabel_Click(sender As System.Object, e As System.EventArgs) Handles ColdWeatherVoltsLabel.Click
        ' The 4.200V figure is literal. This message pairs with ColdWeatherTempLabel_Click, which
        ' describes the trigger temperature.
        MsgBox("Cold Weather Voltage sets how much to reduce the charge voltage set point in cold weather.  Lithium charging in cold conditions need to have a reduced charge voltage.  However, if the preset isn't charging to 4.200V, cold weather can be disabled.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub PowerModeLabel_Click(sender As System.Object, e As System.EventArgs) Handles PowerModeLabel.Click
        ' Fixed text; the box does not show the power mode currently set.
        MsgBox("Power Mode sets how to charge the battery.  NiCd/NiMH batteries are constant current.  Lithium and lead acid are constant current first, then constant voltage.  Pay careful attention to set the correct power mode for cell chemistry used in the preset.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub TrickleOnlyLabel_Click(sender As System.Object, e As System.EventArgs) Handles TrickleOnlyLabel.Click
        ' Title appears once within the text, between literals that carry the surrounding spaces.
        MsgBox("Trickle Charge Only make the " & Title & " skip directly to trickle charge.  This is only needed for NiCd/NiMH batteries when a fast charge isn't desired.  Trickle Charge only can be helpful to increase the life of those batteries.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub TrickleCurrentLabel_Click(sender As System.Object, e As System.EventArgs) Handles TrickleCurrentLabel.Click
        ' One message covers both the trickle use and the lead acid finishing use of this single
        ' setting.
        MsgBox("Trickle Current sets the current for the trickle charge mode.  Typically, trickle current is set to 1/20 of the capacity of the battery.  For Lead acid:  This sets the finishing current.  Finishing is very import for lead acid battereis because slightly overcharging the battery removes the sulfides that build up on the plates from a deep discharge.", MsgBoxStyle.Information, Title)
    End Sub

    Private Sub FrequencyLabel_Click(sender As System.Object, e As System.EventArgs) Handles FrequencyLabel.Click
        ' Like every label handler here, this one reads no control and changes no state; it only
        ' shows the box.
        MsgBox("Higher Frequencies allow lower ripple at high currents.  Use lower frequencies for very small packs that need fine current adjustment resolution.", MsgBoxStyle.Information, Title)
    End Sub

End Class
